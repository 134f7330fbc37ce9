/*
 * A Windows Forms dialog that lists treatment detail rows from the t_spec_detail table in grids on
 * two docking tab pages, one for sales and one for estimates, so the user can pick rows to paste.
 * Each control property's setter moves the form's event handlers from the old control to the new
 * one. Rows come in through get_detail_data or get_est_detail_data, which query by nd1 or
 * sales_nd1 and append the rows to _dtSales. _get_sales_data then keeps one row per nd1 and passes
 * those rows to _set_sales_data. The owner-draw handlers draw each cell first and then add a
 * check-mark stroke wherever the row's matching flag column is true.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;
using App.Settings;
using DisplayOptions = w.PetRecord;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogSpecDetailPaste : Form
    {
        /// <summary>
        /// Backing fields for the designer controls. Each one is read and written only through the
        /// property of the name given in its attribute, so the event wiring in that property's
        /// setter always runs.
        /// </summary>
        [AccessedThroughProperty("cbx_disp_all")]
        private CheckBox _cbx_disp_all;

        [AccessedThroughProperty("c1fg_sales")]
        private C1FlexGrid _c1fg_sales;

        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_paste")]
        private Button _btn_paste;

        [AccessedThroughProperty("c1fg_sales_detail")]
        private C1FlexGrid _c1fg_sales_detail;

        [AccessedThroughProperty("lbl_cust_name")]
        private Label _lbl_cust_name;

        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("Label18")]
        private Label _Label18;

        [AccessedThroughProperty("Label17")]
        private Label _Label17;

        [AccessedThroughProperty("rbtn_gear")]
        private RadioButton _rbtn_gear;

        [AccessedThroughProperty("rbtn_not_gear")]
        private RadioButton _rbtn_not_gear;

        [AccessedThroughProperty("cbx_paste_diagnosis")]
        private CheckBox _cbx_paste_diagnosis;

        [AccessedThroughProperty("lbl_paste_date")]
        private Label _lbl_paste_date;

        [AccessedThroughProperty("lbl_paste_count")]
        private Label _lbl_paste_count;

        [AccessedThroughProperty("C1DockingTab1")]
        private C1DockingTab _C1DockingTab1;

        [AccessedThroughProperty("C1DockingTabPage1")]
        private C1DockingTabPage _C1DockingTabPage1;

        [AccessedThroughProperty("C1DockingTabPage2")]
        private C1DockingTabPage _C1DockingTabPage2;

        [AccessedThroughProperty("pnl_sales")]
        private Panel _pnl_sales;

        [AccessedThroughProperty("c1fg_est")]
        private C1FlexGrid _c1fg_est;

        [AccessedThroughProperty("pnl_est")]
        private Panel _pnl_est;

        [AccessedThroughProperty("c1fg_est_detail")]
        private C1FlexGrid _c1fg_est_detail;

        [AccessedThroughProperty("cbx_est_disp_all")]
        private CheckBox _cbx_est_disp_all;

        [AccessedThroughProperty("lbl_est_ins_msg1")]
        private Label _lbl_est_ins_msg1;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        /// <summary>
        /// Designer container for components. Dispose releases it.
        /// </summary>
        private IContainer components = null;
        /// <summary>
        /// Settings object passed in as the constructor's owner argument.
        /// </summary>
        private ClinicSettings _clinicSettings;
        private DisplayOptions _displayOptions;
        private DataTable _dtDetail;
        private DataTable _dtAux;
        /// <summary>
        /// Paste selections handed back to the caller. The list starts empty, not null.
        /// </summary>
        internal List<AppConfig.DataSet_SpecDetailCopyPaste> _pasteDataSets = new List<AppConfig.DataSet_SpecDetailCopyPaste>();
        internal string[] _pasteLines = null;
        /// <summary>
        /// Name of the grid style that c1fg_sales_detail_OwnerDrawCell applies to every row sharing
        /// the current row's dsp_order.
        /// </summary>
        private readonly string _selectedStyleName = "Column3";
        /// <summary>
        /// The static constructor appends "_detail" to this name and the next, so at run time they
        /// read "Column5_detail" and "Column6_detail".
        /// </summary>
        private static readonly string detailColumn5Name = "Column5";
        private static readonly string detailColumn6Name = "Column6";
        /// <summary>
        /// Set from the constructor's disp_all argument, which defaults to false.
        /// </summary>
        private bool _dispAll = false;
        /// <summary>
        /// Shared target table for both query methods. Each SqlDataAdapter.Fill appends to it
        /// rather than replacing it.
        /// </summary>
        private DataTable _dtSales;
        /// <summary>
        /// Starts as null in the constructor.
        /// </summary>
        internal DataTable _dtResult;

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            // The checked block has no effect here because no arithmetic happens inside it.
            checked
            {
                try
                {
                    // Managed components are released only on an explicit Dispose. The base
                    // Dispose always runs from the finally block, even if releasing them throws.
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
        }

        internal virtual CheckBox cbx_disp_all
        {
            get
            {
                return this._cbx_disp_all;
            }

            // Synchronized makes the setter lock on the form instance, so two assignments cannot
            // interleave the detach and attach steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is taken off the old check box before the new one is stored.
                // Swapping controls therefore leaves no stale subscription and never subscribes
                // the same control twice.
                EventHandler eventHandler = cbx_disp_all_CheckedChanged;
                CheckBox checkBox = this._cbx_disp_all;
                if (checkBox != null)
                {
                    checkBox.CheckedChanged -= eventHandler;
                }
                this._cbx_disp_all = value;
                checkBox = this._cbx_disp_all;
                if (checkBox != null)
                {
                    checkBox.CheckedChanged += eventHandler;
                }
            }
        }

        internal virtual C1FlexGrid c1fg_sales
        {
            get
            {
                return this._c1fg_sales;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Both grid handlers move together: selection-change tracking and the owner-draw
                // routine that adds the Column5_detail check mark.
                RangeEventHandler rangeEventHandler = c1fg_sales_AfterSelChange;
                OwnerDrawCellEventHandler ownerDrawCellEventHandler = c1fg_sales_OwnerDrawCell;
                C1FlexGrid c1FlexGrid = this._c1fg_sales;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.AfterSelChange -= rangeEventHandler;
                    c1FlexGrid.OwnerDrawCell -= ownerDrawCellEventHandler;
                }
                this._c1fg_sales = value;
                c1FlexGrid = this._c1fg_sales;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.AfterSelChange += rangeEventHandler;
                    c1FlexGrid.OwnerDrawCell += ownerDrawCellEventHandler;
                }
            }
        }

        internal virtual Panel pnl_btns
        {
            get
            {
                return this._pnl_btns;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This setter and the other plain setters below only store the control because no
                // handlers are wired to it.
                this._pnl_btns = value;
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return this._btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btn_cancel_Click;
                Button button = this._btn_cancel;
                if (button != null)
                {
                    button.Click -= eventHandler;
                }
                this._btn_cancel = value;
                button = this._btn_cancel;
                if (button != null)
                {
                    button.Click += eventHandler;
                }
            }
        }

        internal virtual Button btn_paste
        {
            get
            {
                return this._btn_paste;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.btn_paste_Click;
                Button button = this._btn_paste;
                if (button != null)
                {
                    button.Click -= eventHandler;
                }
                this._btn_paste = value;
                button = this._btn_paste;
                if (button != null)
                {
                    button.Click += eventHandler;
                }
            }
        }

        internal virtual C1FlexGrid c1fg_sales_detail
        {
            get
            {
                return this._c1fg_sales_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The detail grid needs owner drawing for its group highlight and check marks, and
                // a selection-change handler.
                OwnerDrawCellEventHandler ownerDrawCellEventHandler = c1fg_sales_detail_OwnerDrawCell;
                RangeEventHandler rangeEventHandler = c1fg_sales_detail_AfterSelChange;
                C1FlexGrid c1FlexGrid = this._c1fg_sales_detail;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.OwnerDrawCell -= ownerDrawCellEventHandler;
                    c1FlexGrid.AfterSelChange -= rangeEventHandler;
                }
                this._c1fg_sales_detail = value;
                c1FlexGrid = this._c1fg_sales_detail;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.OwnerDrawCell += ownerDrawCellEventHandler;
                    c1FlexGrid.AfterSelChange += rangeEventHandler;
                }
            }
        }

        internal virtual Label lbl_cust_name
        {
            get
            {
                return this._lbl_cust_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_cust_name = value;
            }
        }

        internal virtual GroupBox GroupBox1
        {
            get
            {
                return this._GroupBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox1 = value;
            }
        }

        internal virtual Label Label18
        {
            get
            {
                return this._Label18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label18 = value;
            }
        }

        internal virtual Label Label17
        {
            get
            {
                return this._Label17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label17 = value;
            }
        }

        internal virtual RadioButton rbtn_gear
        {
            get
            {
                return this._rbtn_gear;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_gear = value;
            }
        }

        internal virtual RadioButton rbtn_not_gear
        {
            get
            {
                return this._rbtn_not_gear;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_not_gear = value;
            }
        }

        internal virtual CheckBox cbx_paste_diagnosis
        {
            get
            {
                return this._cbx_paste_diagnosis;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_paste_diagnosis = value;
            }
        }

        internal virtual Label lbl_paste_date
        {
            get
            {
                return this._lbl_paste_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paste_date = value;
            }
        }

        internal virtual Label lbl_paste_count
        {
            get
            {
                return this._lbl_paste_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paste_count = value;
            }
        }

        internal virtual C1DockingTab C1DockingTab1
        {
            get
            {
                return this._C1DockingTab1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Switching tabs between the sales and estimate pages raises
                // C1DockingTab1_SelectedIndexChanged.
                EventHandler eventHandler = C1DockingTab1_SelectedIndexChanged;
                C1DockingTab c1DockingTab = this._C1DockingTab1;
                if (c1DockingTab != null)
                {
                    c1DockingTab.SelectedIndexChanged -= eventHandler;
                }
                this._C1DockingTab1 = value;
                c1DockingTab = this._C1DockingTab1;
                if (c1DockingTab != null)
                {
                    c1DockingTab.SelectedIndexChanged += eventHandler;
                }
            }
        }

        internal virtual C1DockingTabPage C1DockingTabPage1
        {
            get
            {
                return this._C1DockingTabPage1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._C1DockingTabPage1 = value;
            }
        }

        internal virtual C1DockingTabPage C1DockingTabPage2
        {
            get
            {
                return this._C1DockingTabPage2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._C1DockingTabPage2 = value;
            }
        }

        internal virtual Panel pnl_sales
        {
            get
            {
                return this._pnl_sales;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_sales = value;
            }
        }

        internal virtual C1FlexGrid c1fg_est
        {
            get
            {
                return this._c1fg_est;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The estimate grid reacts to SelChange, which fires after the selection has
                // moved, unlike the BeforeSelChange hook on c1fg_est_detail below.
                EventHandler eventHandler = c1fg_est_SelChange;
                C1FlexGrid c1FlexGrid = this._c1fg_est;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.SelChange -= eventHandler;
                }
                this._c1fg_est = value;
                c1FlexGrid = this._c1fg_est;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.SelChange += eventHandler;
                }
            }
        }

        internal virtual Panel pnl_est
        {
            get
            {
                return this._pnl_est;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_est = value;
            }
        }

        internal virtual C1FlexGrid c1fg_est_detail
        {
            get
            {
                return this._c1fg_est_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The estimate detail grid is hooked before its selection changes, so the handler
                // can act while the old selection is still in place.
                RangeEventHandler rangeEventHandler = c1fg_est_detail_BeforeSelChange;
                C1FlexGrid c1FlexGrid = this._c1fg_est_detail;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.BeforeSelChange -= rangeEventHandler;
                }
                this._c1fg_est_detail = value;
                c1FlexGrid = this._c1fg_est_detail;
                if (c1FlexGrid != null)
                {
                    c1FlexGrid.BeforeSelChange += rangeEventHandler;
                }
            }
        }

        internal virtual CheckBox cbx_est_disp_all
        {
            get
            {
                return this._cbx_est_disp_all;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_est_disp_all = value;
            }
        }

        internal virtual Label lbl_est_ins_msg1
        {
            get
            {
                return this._lbl_est_ins_msg1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_est_ins_msg1 = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return this._Label1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return this._Label2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }

        internal virtual Label Label4
        {
            get
            {
                return this._Label4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label4 = value;
            }
        }

        internal virtual Label Label3
        {
            get
            {
                return this._Label3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label3 = value;
            }
        }

        static DialogSpecDetailPaste()
        {
            // Field initializers run before the body of the static constructor, so this
            // concatenation sees "Column5" and yields "Column5_detail". Assigning a static
            // readonly field is allowed here.
            DialogSpecDetailPaste.detailColumn5Name = (string)Operators.AddObject(DialogSpecDetailPaste.detailColumn5Name, "_detail");
            DialogSpecDetailPaste.detailColumn6Name = (string)Operators.AddObject(DialogSpecDetailPaste.detailColumn6Name, "_detail");
        }

        internal DialogSpecDetailPaste(ClinicSettings owner, DisplayOptions auth, bool disp_all = false)
        {
            // Load and Shown are subscribed before InitializeComponent builds the controls. The
            // settings, options and display flag are stored only after the controls exist.
            base.Load += DialogSpecDetailPaste_Load;
            base.Shown += DialogSpecDetailPaste_Shown;
            this._dtDetail = new DataTable();
            this._dtResult = null;
            this.InitializeComponent();
            this._clinicSettings = owner;
            this._displayOptions = auth;
            this._dispAll = disp_all;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Setting DialogResult on a modal form closes it, and ShowDialog returns Cancel.
            this.DialogResult = DialogResult.Cancel;
        }

        private void prepare_paste_contents()
        {
            // Sales preparation runs before estimate preparation.
            this._prepare_paste_sales__();
            this._prepare_paste_estimate__();
        }

        private void c1fg_sales_OwnerDrawCell(object seder, OwnerDrawCellEventArgs e)
        {
            checked
            {
                // The cell is drawn with its normal style first, so the check mark is painted on
                // top of the existing text and background.
                e.DrawCell();
                C1FlexGrid seder2 = (C1FlexGrid)seder;
                // Only scrollable cells are considered. Fixed header rows and columns return with
                // Handled left false, so the grid draws them itself again.
                if (e.Row >= seder2.Rows.Fixed && e.Col >= seder2.Cols.Fixed)
                {
                    string colName = seder2.Cols[e.Col].Name;
                    // The mark appears only in the Column5_detail column, and only when that row's
                    // speed_disp cell converts to true.
                    if (Operators.CompareString(colName, DialogSpecDetailPaste.detailColumn5Name, TextCompare: false) == 0 && Conversions.ToBoolean(seder2[e.Row, seder2.Cols.IndexOf("speed_disp")]))
                    {
                        this.DrawBorderDownAndUp(e);
                    }

                    // Handled stops the grid from repainting over the custom drawing.
                    e.Handled = true;
                }
            }
        }

        private void c1fg_sales_detail_OwnerDrawCell(object seder, OwnerDrawCellEventArgs e)
        {
            checked
            {
                C1FlexGrid seder2 = (C1FlexGrid)seder;
                // Header cells return early and keep the grid's default drawing.
                if (e.Row < seder2.Rows.Fixed || e.Col < seder2.Cols.Fixed)
                {
                    return;
                }

                // The grid's cursor row, not the row being painted, decides the highlight. It is
                // skipped when the cursor sits on a fixed row.
                if (seder2.Row >= seder2.Rows.Fixed)
                {
                    string dsp_order1 = Conversions.ToString(seder2[seder2.Row, "dsp_order"]);
                    // Every row whose dsp_order equals the cursor row's value is painted in the
                    // Column3 style, so a multi-row group lights up as a unit. For example, if the
                    // cursor row and rows 3 and 4 all hold "2", all three are highlighted. The
                    // comparison is binary, so case matters.
                    if (Operators.CompareString(Conversions.ToString(seder2[e.Row, "dsp_order"]), dsp_order1, TextCompare: false) == 0)
                    {
                        e.Style = seder2.Styles[_selectedStyleName];
                        e.Handled = true;
                    }
                }

                // Drawing happens after the style is chosen, so the highlight style is the one
                // rendered.
                e.DrawCell();
                string colName = seder2.Cols[e.Col].Name;
                // Each display column is paired with its own flag column: col_gear_disp with
                // gear_disp, Column5_detail with speed_disp, and col_diagnosis_disp with
                // diagnosis_disp. A mark is drawn only when the flag converts to true.
                if (Operators.CompareString(colName, "col_gear_disp", TextCompare: false) == 0)
                {
                    if (Conversions.ToBoolean(seder2[e.Row, seder2.Cols.IndexOf("gear_disp")]))
                    {
                        this.DrawBorderDownAndUp(e);
                    }
                }
                else if (Operators.CompareString(colName, DialogSpecDetailPaste.detailColumn5Name, TextCompare: false) == 0)
                {
                    if (Conversions.ToBoolean(seder2[e.Row, seder2.Cols.IndexOf("speed_disp")]))
                    {
                        this.DrawBorderDownAndUp(e);
                    }
                }
                else if (Operators.CompareString(colName, "col_diagnosis_disp", TextCompare: false) == 0 && Conversions.ToBoolean(seder2[e.Row, seder2.Cols.IndexOf("diagnosis_disp")]))
                {
                    this.DrawBorderDownAndUp(e);
                }

                // Handled is set for every scrollable cell, whether or not a mark was drawn.
                e.Handled = true;
            }
        }

        private void DrawBorderDownAndUp(OwnerDrawCellEventArgs e)
        {
            // Dark slate pen, 2 pixels wide, disposed at the end of the method.
            Pen p = new Pen(Color.FromArgb(64, 64, 96), 2f);
            checked
            {
                // The vertex sits one pixel left of the cell's horizontal centre and one third of
                // the cell height above its bottom. For bounds Left 10, Right 50, Top 0, Bottom
                // 30, the vertex is (29, 20).
                Point direction_point = new Point((int)Math.Round((double)e.Bounds.Left + (double)(e.Bounds.Right - e.Bounds.Left) / 2.0) - 1, e.Bounds.Bottom - (int)Math.Round((double)(e.Bounds.Bottom - e.Bounds.Top) / 3.0));
                // The short arm starts 3 pixels up and left of the vertex, and the long arm ends 3
                // pixels right and 8 pixels up. With the vertex at (29, 20) that gives (26, 17)
                // and (32, 12), which forms a tick shape.
                Point p2 = new Point(direction_point.X - 3, direction_point.Y - 3);
                Point p3 = new Point(direction_point.X + 3, direction_point.Y - 8);
                e.Graphics.DrawLines(p, new Point[3] { p2, direction_point, p3 });
                p.Dispose();
            }
        }

        private void get_detail_data(int nd1)
        {
            try
            {
                // Rows are limited to the current customer and user, the given nd1 and pdata_disp
                // = 1, oldest adate first.
                string s_sql = "SELECT * FROM t_spec_detail WHERE customer_id = @customer_id AND user_id = @user_id AND nd1 = @nd1 AND pdata_disp = 1 ORDER BY adate";
                SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(s_sql, AppConfig.ConnectionString);
                checked
                {
                    try
                    {
                        // A null CustomerId or UserId is sent as an empty string, so the parameter
                        // always has a value.
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@customer_id", AppConfig.CustomerId ?? string.Empty);
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@user_id", AppConfig.UserId ?? string.Empty);
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@nd1", nd1);
                        // Fill adds these rows to whatever _dtSales already holds.
                        sqlDataAdapter.Fill(this._dtSales);
                    }
                    finally
                    {
                        // The adapter is disposed whether Fill succeeds or throws.
                        if (sqlDataAdapter != null)
                        {
                            ((IDisposable)sqlDataAdapter).Dispose();
                        }
                    }

                    // Deduplication runs on the whole accumulated _dtSales table, not only on the
                    // rows just fetched.
                    this._get_sales_data(this._dtSales);
                }
            }
            catch (Exception ex)
            {
                // Any failure in the query or in _get_sales_data ends up here. The VB project
                // error is set and cleared around a warning message box that ends with the
                // exception text, and nothing is rethrown.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                MessageBox.Show("施術詳細情報の読込中にエラーが発生しました。" + ex2.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        private void get_est_detail_data(int nd1)
        {
            try
            {
                // Same query as get_detail_data except that rows are matched on sales_nd1, so all
                // detail rows linked to a single sales record are returned.
                string s_sql = "SELECT * FROM t_spec_detail WHERE customer_id = @customer_id AND user_id = @user_id AND sales_nd1 = @nd1 AND pdata_disp = 1 ORDER BY adate";
                SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(s_sql, AppConfig.ConnectionString);
                checked
                {
                    try
                    {
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@customer_id", AppConfig.CustomerId ?? string.Empty);
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@user_id", AppConfig.UserId ?? string.Empty);
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@nd1", nd1);
                        // These rows go into the same _dtSales table as the sales query, and feed
                        // the same _get_sales_data step.
                        sqlDataAdapter.Fill(this._dtSales);
                    }
                    finally
                    {
                        if (sqlDataAdapter != null)
                        {
                            ((IDisposable)sqlDataAdapter).Dispose();
                        }
                    }

                    this._get_sales_data(this._dtSales);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                MessageBox.Show("施術詳細情報の読込中にエラーが発生しました。" + ex2.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        private void _get_sales_data(DataTable dt)
        {
            checked
            {
                // An empty table returns at once, so _set_sales_data is not called.
                if (dt.Rows.Count == 0)
                {
                    return;
                }

                try
                {
                    List<DataRow> dataRows = new List<DataRow>();
                    List<int> source = new List<int>();
                    // The rows are sorted by cmonth and then sales_date, which decides which row
                    // wins for each nd1.
                    DataRow[] array = dt.Select(null, "cmonth, sales_date");
                    for (int i = 0; i < array.Length; i++)
                    {
                        DataRow dataRow = array[i];
                        int item = Conversions.ToInteger(dataRow["nd1"]);
                        // Only the first row seen for each nd1 is kept. For sorted rows with nd1
                        // values 5, 7, 5, the result is the first 5 and the 7, in that order.
                        if (!source.Contains(item))
                        {
                            source.Add(item);
                            dataRows.Add(dataRow);
                        }
                    }

                    this._set_sales_data(dataRows.ToArray());
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    // The exception is rethrown as a plain Exception carrying only the message.
                    // The calling query method catches it and shows it to the user.
                    throw new Exception(ex2.Message);
                }
            }
        }
    }
}
