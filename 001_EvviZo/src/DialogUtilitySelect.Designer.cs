namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogUtilitySelect : global::System.Windows.Forms.Form
    {
        // フォームがコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes sure the base form is disposed even if disposing the
            // component container throws.
            try
            {
                // The container is only created when the designer adds non-control components, so
                // it can be null here.
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        #region Windows フォーム デザイナで必要です。

        /// <summary>
        /// This holds the form's non-control components. Dispose releases them when the form is
        /// disposed with disposing set to true.
        /// </summary>
        private global::System.ComponentModel.IContainer components;

        #endregion

        #region フォームの作成 (コードからのみ変更)

        /// <summary>
        /// Each control lives in a private field, and the wrapping property with the same name is
        /// the only thing that reads or assigns it. The attribute records that link, so renaming
        /// either side means renaming both.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        global::System.Windows.Forms.Panel _Panel1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        global::System.Windows.Forms.Label _Label1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_another_sys_descript")]
        global::System.Windows.Forms.Label _lbl_another_sys_descript;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        global::System.Windows.Forms.Label _Label4;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_close")]
        global::System.Windows.Forms.Button _btn_close;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_another_sys")]
        global::System.Windows.Forms.Button _btn_another_sys;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_another_sys_warn")]
        global::System.Windows.Forms.Label _lbl_another_sys_warn;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
        global::System.Windows.Forms.GroupBox _GroupBox1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_updater")]
        global::System.Windows.Forms.Button _btn_updater;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        global::System.Windows.Forms.Label _Label2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_update")]
        global::System.Windows.Forms.GroupBox _gbx_update;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_update_check")]
        global::System.Windows.Forms.Button _btn_update_check;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        global::System.Windows.Forms.Label _Label3;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        global::System.Windows.Forms.Label _Label5;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
        global::System.Windows.Forms.GroupBox _GroupBox2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_others")]
        global::System.Windows.Forms.GroupBox _gbx_others;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_others")]
        global::System.Windows.Forms.Button _btn_others;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox6")]
        global::System.Windows.Forms.GroupBox _GroupBox6;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_others_descript")]
        global::System.Windows.Forms.Label _lbl_others_descript;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_others_warn")]
        global::System.Windows.Forms.Label _lbl_others_warn;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label7")]
        global::System.Windows.Forms.Label _Label7;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_others")]
        global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_others;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_file_output")]
        global::System.Windows.Forms.GroupBox _gbx_file_output;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_file_output")]
        global::System.Windows.Forms.Button _btn_file_output;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox5")]
        global::System.Windows.Forms.GroupBox _GroupBox5;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_file_descript")]
        global::System.Windows.Forms.Label _lbl_file_descript;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_file_warn")]
        global::System.Windows.Forms.Label _lbl_file_warn;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
        global::System.Windows.Forms.Label _Label6;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_file_output")]
        global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_file_output;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_another_sys")]
        global::System.Windows.Forms.GroupBox _gbx_another_sys;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_another_sys")]
        global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_another_sys;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        global::System.Windows.Forms.Label _Label8;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_folder")]
        global::System.Windows.Forms.GroupBox _gbx_folder;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label9")]
        global::System.Windows.Forms.Label _Label9;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_open_folder_log")]
        global::System.Windows.Forms.Button _btn_open_folder_log;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_open_folder_pck7")]
        global::System.Windows.Forms.Button _btn_open_folder_pck7;

        /// <summary>
        /// All control properties follow one pattern. The getter returns the field. The setter is
        /// Synchronized, so two assignments on the same form cannot interleave.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel Panel1
        {
            get { return this._Panel1; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Panel1 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label1
        {
            get { return this._Label1; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label1 = value; }
        }

        internal virtual global::System.Windows.Forms.Label lbl_another_sys_descript
        {
            get { return this._lbl_another_sys_descript; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_another_sys_descript = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label4
        {
            get { return this._Label4; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label4 = value; }
        }

        /// <summary>
        /// Assigning a control through this setter moves the Click subscription to the new button.
        /// Assigning the field directly would leave the handler unattached.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_close
        {
            get { return this._btn_close; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A fresh delegate can still remove the earlier subscription, because delegates
                // compare equal when their target and method are the same.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_Close);
                // When the property is replaced or cleared, the old button is unsubscribed first.
                // Otherwise a discarded button would still close the form.
                if (this._btn_close != null)
                {
                    this._btn_close.Click -= clickHandler;
                }
                this._btn_close = value;
                // Assigning null is allowed. It only detaches the handler and leaves no button
                // wired.
                if (this._btn_close != null)
                {
                    this._btn_close.Click += clickHandler;
                }
            }
        }

        /// <summary>
        /// This button shares DialogUtilitySelect_btn_execute with btn_others and btn_file_output.
        /// That handler has to tell the three apart, for example by sender, so changing how one is
        /// wired affects all three.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_another_sys
        {
            get { return this._btn_another_sys; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This is the same execute handler used by the other two execute buttons.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_execute);
                if (this._btn_another_sys != null)
                {
                    this._btn_another_sys.Click -= clickHandler;
                }
                this._btn_another_sys = value;
                if (this._btn_another_sys != null)
                {
                    this._btn_another_sys.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label lbl_another_sys_warn
        {
            get { return this._lbl_another_sys_warn; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_another_sys_warn = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox1
        {
            get { return this._GroupBox1; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._GroupBox1 = value; }
        }

        internal virtual global::System.Windows.Forms.Button btn_updater
        {
            get { return this._btn_updater; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Clicking here runs the updater path. That path can close the main window after
                // the updater has started.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_updater);
                if (this._btn_updater != null)
                {
                    this._btn_updater.Click -= clickHandler;
                }
                this._btn_updater = value;
                if (this._btn_updater != null)
                {
                    this._btn_updater.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label2
        {
            get { return this._Label2; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label2 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox gbx_update
        {
            get { return this._gbx_update; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._gbx_update = value; }
        }

        internal virtual global::System.Windows.Forms.Button btn_update_check
        {
            get { return this._btn_update_check; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This handler waits for an external checker to exit and may close the main
                // window, depending on the exit code.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_update_check);
                if (this._btn_update_check != null)
                {
                    this._btn_update_check.Click -= clickHandler;
                }
                this._btn_update_check = value;
                if (this._btn_update_check != null)
                {
                    this._btn_update_check.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label3
        {
            get { return this._Label3; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label3 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label5
        {
            get { return this._Label5; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label5 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox2
        {
            get { return this._GroupBox2; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._GroupBox2 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox gbx_others
        {
            get { return this._gbx_others; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._gbx_others = value; }
        }

        /// <summary>
        /// This is the second of the three buttons routed to the shared execute handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_others
        {
            get { return this._btn_others; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_execute);
                if (this._btn_others != null)
                {
                    this._btn_others.Click -= clickHandler;
                }
                this._btn_others = value;
                if (this._btn_others != null)
                {
                    this._btn_others.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox6
        {
            get { return this._GroupBox6; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._GroupBox6 = value; }
        }

        internal virtual global::System.Windows.Forms.Label lbl_others_descript
        {
            get { return this._lbl_others_descript; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_others_descript = value; }
        }

        internal virtual global::System.Windows.Forms.Label lbl_others_warn
        {
            get { return this._lbl_others_warn; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_others_warn = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label7
        {
            get { return this._Label7; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label7 = value; }
        }

        /// <summary>
        /// Each of the three grids uses the same OwnerDrawCell, SelChange and MouseDoubleClick
        /// handlers. Only the Enter handler is specific to each grid, so shared logic must work for
        /// any of them.
        /// </summary>
        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_others
        {
            get { return this._c1fg_others; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The per-grid Enter handler is the only subscription that identifies which grid
                // is active.
                global::System.EventHandler enterHandler = new global::System.EventHandler(this.DialogUtilitySelect_c1fg_others_Enter);
                // The shared owner-draw handler draws the cell and adds an arrow on the current
                // row. It marks every cell as handled.
                global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler ownerDrawCellHandler = new global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.DialogUtilitySelect_OwnerDrawCell);
                global::System.EventHandler selChangeHandler = new global::System.EventHandler(this.DialogUtilitySelect_SelChange);
                global::System.Windows.Forms.MouseEventHandler mouseDoubleClickHandler = new global::System.Windows.Forms.MouseEventHandler(this.DialogUtilitySelect_MouseDoubleClick);
                // All four handlers are detached from the old grid before the field changes. This
                // keeps a replaced grid from still firing into this form.
                if (this._c1fg_others != null)
                {
                    this._c1fg_others.Enter -= enterHandler;
                    this._c1fg_others.OwnerDrawCell -= ownerDrawCellHandler;
                    this._c1fg_others.SelChange -= selChangeHandler;
                    this._c1fg_others.MouseDoubleClick -= mouseDoubleClickHandler;
                }
                // The new grid is attached only after the old one has been fully detached.
                // Reversing this order would leave duplicate subscriptions if the same grid were
                // assigned twice.
                this._c1fg_others = value;
                if (this._c1fg_others != null)
                {
                    this._c1fg_others.Enter += enterHandler;
                    this._c1fg_others.OwnerDrawCell += ownerDrawCellHandler;
                    this._c1fg_others.SelChange += selChangeHandler;
                    this._c1fg_others.MouseDoubleClick += mouseDoubleClickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox gbx_file_output
        {
            get { return this._gbx_file_output; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._gbx_file_output = value; }
        }

        /// <summary>
        /// This is the third button routed to the shared execute handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_file_output
        {
            get { return this._btn_file_output; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_execute);
                if (this._btn_file_output != null)
                {
                    this._btn_file_output.Click -= clickHandler;
                }
                this._btn_file_output = value;
                if (this._btn_file_output != null)
                {
                    this._btn_file_output.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox5
        {
            get { return this._GroupBox5; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._GroupBox5 = value; }
        }

        internal virtual global::System.Windows.Forms.Label lbl_file_descript
        {
            get { return this._lbl_file_descript; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_file_descript = value; }
        }

        internal virtual global::System.Windows.Forms.Label lbl_file_warn
        {
            get { return this._lbl_file_warn; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._lbl_file_warn = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label6
        {
            get { return this._Label6; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label6 = value; }
        }

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_file_output
        {
            get { return this._c1fg_file_output; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This Enter handler is specific to the file output grid. The remaining handlers
                // are shared with the other grids.
                global::System.EventHandler enterHandler = new global::System.EventHandler(this.DialogUtilitySelect_c1fg_file_output_Enter);
                global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler ownerDrawCellHandler = new global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.DialogUtilitySelect_OwnerDrawCell);
                global::System.EventHandler selChangeHandler = new global::System.EventHandler(this.DialogUtilitySelect_SelChange);
                global::System.Windows.Forms.MouseEventHandler mouseDoubleClickHandler = new global::System.Windows.Forms.MouseEventHandler(this.DialogUtilitySelect_MouseDoubleClick);
                if (this._c1fg_file_output != null)
                {
                    this._c1fg_file_output.Enter -= enterHandler;
                    this._c1fg_file_output.OwnerDrawCell -= ownerDrawCellHandler;
                    this._c1fg_file_output.SelChange -= selChangeHandler;
                    this._c1fg_file_output.MouseDoubleClick -= mouseDoubleClickHandler;
                }
                this._c1fg_file_output = value;
                if (this._c1fg_file_output != null)
                {
                    this._c1fg_file_output.Enter += enterHandler;
                    this._c1fg_file_output.OwnerDrawCell += ownerDrawCellHandler;
                    this._c1fg_file_output.SelChange += selChangeHandler;
                    this._c1fg_file_output.MouseDoubleClick += mouseDoubleClickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox gbx_another_sys
        {
            get { return this._gbx_another_sys; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._gbx_another_sys = value; }
        }

        /// <summary>
        /// This is the only grid that also subscribes to KeyPress, so keyboard handling exists just
        /// for this list.
        /// </summary>
        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_another_sys
        {
            get { return this._c1fg_another_sys; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler enterHandler = new global::System.EventHandler(this.DialogUtilitySelect_c1fg_another_sys_Enter);
                global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler ownerDrawCellHandler = new global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.DialogUtilitySelect_OwnerDrawCell);
                global::System.EventHandler selChangeHandler = new global::System.EventHandler(this.DialogUtilitySelect_SelChange);
                // The KeyPress handler is created alongside the others so that it can be removed
                // symmetrically below.
                global::System.Windows.Forms.KeyPressEventHandler keyPressHandler = new global::System.Windows.Forms.KeyPressEventHandler(this.DialogUtilitySelect_KeyPress);
                global::System.Windows.Forms.MouseEventHandler mouseDoubleClickHandler = new global::System.Windows.Forms.MouseEventHandler(this.DialogUtilitySelect_MouseDoubleClick);
                if (this._c1fg_another_sys != null)
                {
                    this._c1fg_another_sys.Enter -= enterHandler;
                    this._c1fg_another_sys.OwnerDrawCell -= ownerDrawCellHandler;
                    this._c1fg_another_sys.SelChange -= selChangeHandler;
                    // KeyPress has to be removed here as well. Missing it would leave a keyboard
                    // subscription on a detached grid.
                    this._c1fg_another_sys.KeyPress -= keyPressHandler;
                    this._c1fg_another_sys.MouseDoubleClick -= mouseDoubleClickHandler;
                }
                this._c1fg_another_sys = value;
                if (this._c1fg_another_sys != null)
                {
                    this._c1fg_another_sys.Enter += enterHandler;
                    this._c1fg_another_sys.OwnerDrawCell += ownerDrawCellHandler;
                    this._c1fg_another_sys.SelChange += selChangeHandler;
                    // KeyPress is attached last, in the same order the handlers were removed.
                    this._c1fg_another_sys.KeyPress += keyPressHandler;
                    this._c1fg_another_sys.MouseDoubleClick += mouseDoubleClickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label8
        {
            get { return this._Label8; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label8 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox gbx_folder
        {
            get { return this._gbx_folder; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._gbx_folder = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label9
        {
            get { return this._Label9; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { this._Label9 = value; }
        }

        internal virtual global::System.Windows.Forms.Button btn_open_folder_log
        {
            get { return this._btn_open_folder_log; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This opens the log folder and creates the folder first if it does not exist.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_open_folder_log);
                if (this._btn_open_folder_log != null)
                {
                    this._btn_open_folder_log.Click -= clickHandler;
                }
                this._btn_open_folder_log = value;
                if (this._btn_open_folder_log != null)
                {
                    this._btn_open_folder_log.Click += clickHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button btn_open_folder_pck7
        {
            get { return this._btn_open_folder_pck7; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This opens a folder under the parent of the program directory.
                global::System.EventHandler clickHandler = new global::System.EventHandler(this.DialogUtilitySelect_btn_open_folder_pck7);
                if (this._btn_open_folder_pck7 != null)
                {
                    this._btn_open_folder_pck7.Click -= clickHandler;
                }
                this._btn_open_folder_pck7 = value;
                if (this._btn_open_folder_pck7 != null)
                {
                    this._btn_open_folder_pck7.Click += clickHandler;
                }
            }
        }

        #endregion
    }
}
