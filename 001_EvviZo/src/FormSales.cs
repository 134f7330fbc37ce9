/*
 * A sales menu screen inside the main MDI window that sends the user on to other screens. Most
 * buttons first require a password check to pass. They then write a mode constant into the main
 * window's shared mode field and raise FormHiding. The mode is written before the event is raised,
 * so it is already in place when any FormHiding handler runs. Two analysis buttons instead open
 * cached child forms maximized over this menu. Each control field sits behind a synchronized
 * property whose setter moves this form's event handlers from the old control to the new one.
 */
namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormSales : global::System.Windows.Forms.Form
    {
        //Form は、dispose をオーバーライドしてコンポーネントの一覧を消去します。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even if disposing the component container
            // throws, so the form's own handle and resources are still released.
            try
            {
                // The container is only disposed on an explicit Dispose call (disposing true), not
                // from a finalizer. A null container, when no components were registered, is
                // skipped.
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
        private global::System.ComponentModel.IContainer components;

        /// <summary>
        /// Each AccessedThroughProperty attribute ties a private field to the property of the given
        /// name. Code should assign controls through the property, not the field; assigning the
        /// field directly bypasses the handler wiring done in the setters.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_home")]
        private global::System.Windows.Forms.Button _btn_home;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_spreadsheet")]
        private global::System.Windows.Forms.Button _btn_spreadsheet;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_info_product_account")]
        private global::System.Windows.Forms.Label _lbl_info_product_account;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_biz_repeat")]
        private global::System.Windows.Forms.Button _btn_biz_repeat;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pnl_spreadsheet")]
        private global::System.Windows.Forms.Panel _pnl_spreadsheet;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private global::System.Windows.Forms.Label _Label8;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private global::System.Windows.Forms.Label _Label1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        private global::System.Windows.Forms.Label _Label5;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
        private global::System.Windows.Forms.GroupBox _GroupBox1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label10")]
        private global::System.Windows.Forms.Label _Label10;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_biz_ryokin_no_aggr")]
        private global::System.Windows.Forms.Button _btn_biz_ryokin_no_aggr;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_biz_sales_by_item_by_month")]
        private global::System.Windows.Forms.Button _btn_biz_sales_by_item_by_month;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_biz_sales_custlist")]
        private global::System.Windows.Forms.Button _btn_biz_sales_custlist;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label13")]
        private global::System.Windows.Forms.Label _Label13;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label12")]
        private global::System.Windows.Forms.Label _Label12;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
        private global::System.Windows.Forms.Label _Label11;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pnl_biz_analysis")]
        private global::System.Windows.Forms.Panel _pnl_biz_analysis;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_biz_visit_count")]
        private global::System.Windows.Forms.Button _btn_biz_visit_count;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label14")]
        private global::System.Windows.Forms.Label _Label14;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
        private global::System.Windows.Forms.GroupBox _GroupBox2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel3")]
        private global::System.Windows.Forms.Panel _Panel3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private global::System.Windows.Forms.Label _Label4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private global::System.Windows.Forms.Panel _Panel1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private global::System.Windows.Forms.Label _Label2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label43")]
        private global::System.Windows.Forms.Label _Label43;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_dummy")]
        private global::System.Windows.Forms.Button _btn_dummy;
        /// <summary>
        /// Backing field for the sizer control. Like the labels and panels, its property only
        /// stores the value.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("C1SizerLight1")]
        private global::C1.Win.C1Sizer.C1SizerLight _C1SizerLight1;

        //メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
        //Windows フォーム デザイナを使用して変更可能です。  
        //コード エディタは使用しないでください。
        internal virtual global::System.Windows.Forms.Button btn_home
        {
            // Getter returns the current button, or null before one has been assigned.
            get
            {
                return _btn_home;
            }
            // Synchronized makes the setter lock on this form instance, so two threads cannot
            // interleave the detach/attach steps of one control swap.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // New delegate instances are built on every set. Removing them still works because
                // delegates compare equal when target and method match, so the -= lines detach the
                // handlers added by an earlier set.
                global::System.Windows.Forms.MouseEventHandler value1 = new global::System.Windows.Forms.MouseEventHandler(this.btn_home_MouseMove);
                global::System.EventHandler value2 = new global::System.EventHandler(this.btn_home_MouseLeave);
                global::System.EventHandler value3 = new global::System.EventHandler(this.btn_home_Click);
                // On the first assignment the old field is null and nothing is detached. Later
                // assignments unhook the previous button so it stops driving this form's home
                // logic.
                if (_btn_home != null)
                {
                    _btn_home.MouseMove -= value1;
                    _btn_home.MouseLeave -= value2;
                    _btn_home.Click -= value3;
                }

                // Assigning null is allowed: the old button is detached and no new handlers are
                // attached.
                _btn_home = value;
                if (_btn_home != null)
                {
                    // All three handlers are attached together. Hover redraw (MouseMove), leave
                    // redraw (MouseLeave) and navigation (Click) then always follow the same
                    // button.
                    _btn_home.MouseMove += value1;
                    _btn_home.MouseLeave += value2;
                    _btn_home.Click += value3;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_spreadsheet
        {
            get
            {
                return _btn_spreadsheet;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Same swap pattern as btn_home, but with only the Click handler, which opens the
                // spreadsheet mode after the Sales1 password check.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_spreadsheet_Click);
                if (_btn_spreadsheet != null)
                {
                    _btn_spreadsheet.Click -= value1;
                }

                _btn_spreadsheet = value;
                if (_btn_spreadsheet != null)
                {
                    _btn_spreadsheet.Click += value1;
                }
            }
        }
        /// <summary>
        /// Setter only stores the label. No events are wired, so swapping the control carries no
        /// handlers from this form.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label lbl_info_product_account
        {
            get
            {
                return _lbl_info_product_account;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_info_product_account = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_biz_repeat
        {
            get
            {
                return _btn_biz_repeat;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Click moves the handler to the new button. The handler opens the repeat analysis
                // as a child window rather than changing mode.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_biz_repeat_Click);
                if (_btn_biz_repeat != null)
                {
                    _btn_biz_repeat.Click -= value1;
                }

                _btn_biz_repeat = value;
                if (_btn_biz_repeat != null)
                {
                    _btn_biz_repeat.Click += value1;
                }
            }
        }
        /// <summary>
        /// Plain property with no event wiring. The same holds for the other labels, panels, group
        /// boxes and the sizer below.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel pnl_spreadsheet
        {
            get
            {
                return _pnl_spreadsheet;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spreadsheet = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label8
        {
            get
            {
                return _Label8;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label5
        {
            get
            {
                return _Label5;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label10
        {
            get
            {
                return _Label10;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label10 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_biz_ryokin_no_aggr
        {
            get
            {
                return _btn_biz_ryokin_no_aggr;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Wires the fee-item analysis button. Its handler subscribes to the analysis
                // form's own FormHiding, so navigation from that form goes through the main
                // window.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_biz_ryokin_no_aggr_Click);
                if (_btn_biz_ryokin_no_aggr != null)
                {
                    _btn_biz_ryokin_no_aggr.Click -= value1;
                }

                _btn_biz_ryokin_no_aggr = value;
                if (_btn_biz_ryokin_no_aggr != null)
                {
                    _btn_biz_ryokin_no_aggr.Click += value1;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_biz_sales_by_item_by_month
        {
            get
            {
                return _btn_biz_sales_by_item_by_month;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Wires the monthly sales-by-item button, which switches the main window to
                // MODE_BIZ_SALES_BY_ITEM_BY_MONTH after the DataAnalysis check.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_biz_sales_by_item_by_month_Click);
                if (_btn_biz_sales_by_item_by_month != null)
                {
                    _btn_biz_sales_by_item_by_month.Click -= value1;
                }

                _btn_biz_sales_by_item_by_month = value;
                if (_btn_biz_sales_by_item_by_month != null)
                {
                    _btn_biz_sales_by_item_by_month.Click += value1;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_biz_sales_custlist
        {
            get
            {
                return _btn_biz_sales_custlist;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Wires the customer list button, which switches to MODE_BIZ_SALES_CUSTPETLIST
                // after the DataAnalysis check.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_biz_sales_custlist_Click);
                if (_btn_biz_sales_custlist != null)
                {
                    _btn_biz_sales_custlist.Click -= value1;
                }

                _btn_biz_sales_custlist = value;
                if (_btn_biz_sales_custlist != null)
                {
                    _btn_biz_sales_custlist.Click += value1;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label Label13
        {
            get
            {
                return _Label13;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label12
        {
            get
            {
                return _Label12;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label12 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label11
        {
            get
            {
                return _Label11;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label11 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel pnl_biz_analysis
        {
            get
            {
                return _pnl_biz_analysis;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_biz_analysis = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button btn_biz_visit_count
        {
            get
            {
                return _btn_biz_visit_count;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Wires the visit count button, which switches to MODE_BIZ_VISIT_COUNT after the
                // DataAnalysis check.
                global::System.EventHandler value1 = new global::System.EventHandler(this.btn_biz_visit_count_Click);
                if (_btn_biz_visit_count != null)
                {
                    _btn_biz_visit_count.Click -= value1;
                }

                _btn_biz_visit_count = value;
                if (_btn_biz_visit_count != null)
                {
                    _btn_biz_visit_count.Click += value1;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label Label14
        {
            get
            {
                return _Label14;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox GroupBox2
        {
            get
            {
                return _GroupBox2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox2 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel Panel3
        {
            get
            {
                return _Panel3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel3 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel Panel1
        {
            get
            {
                return _Panel1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label Label43
        {
            get
            {
                return _Label43;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label43 = value;
            }
        }
        /// <summary>
        /// The dummy button has no handlers. It exists only as a focus target, set in the Shown
        /// handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_dummy
        {
            get
            {
                return _btn_dummy;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }
        internal virtual global::C1.Win.C1Sizer.C1SizerLight C1SizerLight1
        {
            get
            {
                return _C1SizerLight1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _C1SizerLight1 = value;
            }
        }

        public FormSales()
        {
            // The form-level events are subscribed before InitializeComponent runs. Load and Shown
            // are raised later, when the form is displayed, so the order here does not change
            // which handlers fire.
            base.Activated += new global::System.EventHandler(this.FormSales_Activated);
            base.Shown += new global::System.EventHandler(this.FormSales_Shown);
            base.Load += new global::System.EventHandler(this.FormSales_Load);
            // InitializeComponent assigns the controls; every assignment through a property with a
            // setter above attaches that button's handlers.
            InitializeComponent();
        }

        /// <summary>
        /// Load handler is empty; nothing is prepared when the form first loads.
        /// </summary>
        private void FormSales_Load(object sender, global::System.EventArgs e)
        {
           
        }

        private void btn_spreadsheet_Click(object sender, global::System.EventArgs e)
        {
            // Navigation happens only when CheckPassword returns true for the Sales1 type. On
            // false the click does nothing and this menu stays in place.
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.Sales1))
            {
                // The mode goes on the main window's shared instance before the event is raised,
                // so a FormHiding handler reading mode sees MODE_SPREADSHEET.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = EvviZo.MDIParentStart.MODE_SPREADSHEET;
                // The clicking button is passed on as sender, along with the original click args.
                FormSales_FormHiding(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        /// <summary>
        /// Signature matches EventHandler, so subscribers receive the raising button and the
        /// click's EventArgs.
        /// </summary>
        public delegate void FormHidingEventHandler(object sender, global::System.EventArgs e);

        /// <summary>
        /// Raised by every navigation button after the mode is set. The form itself never hides or
        /// closes here; that is left to whoever subscribes.
        /// </summary>
        public event FormHidingEventHandler FormHiding;
        private void FormSales_FormHiding(object sender, System.EventArgs e)
        {
            // Copying the event to a local means a subscriber removed between the null check and
            // the call cannot cause a null invocation.
            FormHidingEventHandler handler = FormHiding;
            // With no subscribers the event is simply not raised, so the mode change alone has no
            // visible effect from this form.
            if (handler != null)
            {
                handler.Invoke(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        private void btn_home_Click(object sender, global::System.EventArgs e)
        {
            // Home needs no password. OnReturnHome runs before the mode is set to MODE_HOME, so
            // any work it does happens before subscribers are notified.
            global::EvviZo.CommonFunctions.OnReturnHome();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = EvviZo.MDIParentStart.MODE_HOME;
            FormSales_FormHiding(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_home_MouseLeave(object sender, global::System.EventArgs e)
        {
            // The cast assumes the handler is only attached to a Button, which the btn_home setter
            // guarantees.
            var btn = (global::System.Windows.Forms.Button)sender;
            var bmp = EvviZo.My.Resources.Resources.home;
            var coords = new global::System.Drawing.PointF(7.00f, 8.00f);
            // The drawing rectangle starts at (7, 8) and scales the bitmap by APPSIZE. For
            // example, a 32×32 home image with APPSIZE 1.5 gives a 48×48 rectangle at (7, 8).
            var size = new global::System.Drawing.SizeF(bmp.Width * EvviZo.MDIParentStart.APPSIZE, bmp.Height * EvviZo.MDIParentStart.APPSIZE);
            var rect = new global::System.Drawing.RectangleF(coords, size);
            // MouseLeave and MouseMove pass identical arguments, normal and hover color sets
            // included. Any change to position, size or colors must be made in both handlers.
            global::EvviZo.CommonFunctions.DrawImgGradBtn(btn, bmp, rect, global::EvviZo.CommonSettings.colorsHomeBtnNormal, global::EvviZo.CommonSettings.colorsHomeBtnOnMouse);
        }

        private void btn_home_MouseMove(object sender, global::System.Windows.Forms.MouseEventArgs e)
        {
            var btn = (global::System.Windows.Forms.Button)sender;
            var bmp = EvviZo.My.Resources.Resources.home;
            // Integer 7 and 8 convert to the same floats as 7.00f and 8.00f in the leave handler,
            // so both draw at the same spot.
            var coords = new global::System.Drawing.PointF(7, 8);
            var size = new global::System.Drawing.SizeF(bmp.Width * EvviZo.MDIParentStart.APPSIZE, bmp.Height * EvviZo.MDIParentStart.APPSIZE);
            var rect = new global::System.Drawing.RectangleF(coords, size);
            // Runs on every mouse movement over the button, not just on entry, so the redraw
            // repeats while the pointer moves.
            global::EvviZo.CommonFunctions.DrawImgGradBtn(btn, bmp, rect, global::EvviZo.CommonSettings.colorsHomeBtnNormal, global::EvviZo.CommonSettings.colorsHomeBtnOnMouse);
        }

        private void btn_biz_visit_count_Click(object sender, global::System.EventArgs e)
        {
            // The analysis buttons share the DataAnalysis password type, distinct from the Sales1
            // type used by the spreadsheet button.
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.DataAnalysis))
            {
                // Sets the visit count mode, then hands off through FormHiding in the same order
                // as the other mode buttons.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = EvviZo.MDIParentStart.MODE_BIZ_VISIT_COUNT;
                FormSales_FormHiding(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        private void btn_biz_sales_custlist_Click(object sender, global::System.EventArgs e)
        {
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.DataAnalysis))
            {
                // Customer list mode. The mode constant's name differs from the button's, so
                // search by the constant when tracing where this screen is built.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = EvviZo.MDIParentStart.MODE_BIZ_SALES_CUSTPETLIST;
                FormSales_FormHiding(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        private void btn_biz_sales_by_item_by_month_Click(object sender, global::System.EventArgs e)
        {
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.DataAnalysis))
            {
                // Monthly sales-by-item mode, set before the event as in the other mode buttons.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = EvviZo.MDIParentStart.MODE_BIZ_SALES_BY_ITEM_BY_MONTH;
                FormSales_FormHiding(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        // The repeat-visit and fee-item analyses have no mode of their own: they open over this menu as
        // children of the main window. The repeat analysis' back button brings this menu forward again;
        // the fee-item analysis sets MODE_SALES and raises FormHiding, on which the main window shows
        // the screen of that mode.
        private global::EvviZo.FormBizRepeat frm_biz_repeat;
        /// <summary>
        /// Cached instance of the fee-item analysis. It is kept across clicks and replaced only
        /// after it has been disposed.
        /// </summary>
        private global::EvviZo.FormBizRyokinAggr frm_biz_ryokin_aggr;

        private void btn_biz_repeat_Click(object sender, global::System.EventArgs e)
        {
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.DataAnalysis))
            {
                // An instance that is still open is reused with whatever state it holds. A closed
                // instance is disposed, so the next click builds a new one.
                if (frm_biz_repeat == null || frm_biz_repeat.IsDisposed)
                {
                    frm_biz_repeat = new global::EvviZo.FormBizRepeat();
                }
                // No FormHiding subscription is made for this form; only the fee-item analysis
                // gets one.
                ShowAnalysis(frm_biz_repeat);
            }
        }

        private void btn_biz_ryokin_no_aggr_Click(object sender, global::System.EventArgs e)
        {
            if (global::EvviZo.CommonFunctions.CheckPassword(global::EvviZo.CommonSettings.PasswordType.DataAnalysis))
            {
                // The same reuse rule applies as for the repeat analysis: create only when missing
                // or disposed.
                if (frm_biz_ryokin_aggr == null || frm_biz_ryokin_aggr.IsDisposed)
                {
                    frm_biz_ryokin_aggr = new global::EvviZo.FormBizRyokinAggr();
                    // The subscription is made only when the instance is created, so a reused form
                    // never ends up with two handlers and ChangeChildForm runs once per raise. The
                    // lambda ignores sender and args.
                    frm_biz_ryokin_aggr.FormHiding += (s, ev) => global::EvviZo.My.MyProject.Forms.MDIParentStart.ChangeChildForm();
                }
                // Shown through the same helper as the repeat analysis, so both open the same way.
                ShowAnalysis(frm_biz_ryokin_aggr);
            }
        }

        /// <summary>
        /// Shared by both analysis buttons. The order matters: MdiParent is set before Show so the
        /// form opens as a child of the main window and not as a separate top-level window.
        /// </summary>
        private void ShowAnalysis(global::System.Windows.Forms.Form analysis)
        {
            analysis.MdiParent = global::EvviZo.My.MyProject.Forms.MDIParentStart;
            // Maximized fills the main window's client area and covers this menu while the
            // analysis is open.
            analysis.WindowState = global::System.Windows.Forms.FormWindowState.Maximized;
            analysis.Show();
            // Activate brings an already-open, reused instance to the front; Show alone would
            // leave it behind other children.
            analysis.Activate();
        }

        /// <summary>
        /// Activated handler is empty; returning to this menu runs no refresh here.
        /// </summary>
        private void FormSales_Activated(object sender, global::System.EventArgs e)
        {
            
        }

        // Shown: the focus waits on the dummy button, as on the other screens.
        private void FormSales_Shown(object sender, global::System.EventArgs e)
        {
            // Shown fires only the first time the form is displayed, so this focus move does not
            // repeat when the menu is later brought forward again.
            btn_dummy.Focus();
        }

    }
    
}
