/*
 * Backs a Windows Forms screen that shows monthly aggregates in two C1FlexGrid grids, a list and a
 * footer, and exports rows to an Excel workbook. Controls that raise events are exposed through
 * properties whose setters move the form's handlers from the old control to the new one, so
 * assigning a control is enough to wire it. Hovering a numeric cell in either grid goes through
 * ShowValueTooltip, which shows a tooltip only when the value reaches a per-column threshold. Each
 * grid has its own tooltip object, created by InitializeTooltips. The back button switches the
 * parent MDI form's mode, notifies FormHiding subscribers and then calls HideForm.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using C1.C1Excel;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class FormBizByMonth : Form
    {
        /// <summary>
        /// Signature of FormHiding handlers; subscribers receive the sender and event args of the
        /// back-button click that led to the hide.
        /// </summary>
        public delegate void FormHidingEventHandler(object sender, EventArgs e);

        /// <summary>
        /// Raised through RaiseFormHiding from btn_back_Click, so subscribers are notified before
        /// HideForm is called.
        /// </summary>
        public event FormHidingEventHandler FormHiding;

        /// <summary>
        /// Container for designer components; Dispose releases it only when disposing is true.
        /// </summary>
        private IContainer components;

        /// <summary>
        /// Backing fields for the event-wired control properties below; assign through the
        /// properties so the form's handlers move to the current control.
        /// </summary>
        private Button _btn_back;
        private Button _btn_output_csv;
        private Button _btn_this_month;
        private Button _btn_last_month;
        private Button _btn_last_year;
        private Button _btn_aggr;
        private Label _lbl_rangemonth;
        private NumericUpDown _updown_rangemonth;
        private TextBox _tbx_beginmonth;
        private NumericUpDown _updown_beginmonth;
        private C1FlexGrid _c1fg_aggr_list;
        private C1FlexGrid _c1fg_aggr_footer;
        private Button _btn_output_excel;
        private RadioButton _rbtn_by_item_num;
        private RadioButton _rbtn_by_item_linenum;

        private Stopwatch stopwatch = new Stopwatch();
        private DataTable aggrListTable = new DataTable();
        private DataTable aggrFooterTable = new DataTable();
        /// <summary>
        /// Computed once, from today's date, when the form is constructed. tbx_beginmonth_Leave
        /// restores this text when an entered month fails validation, so the fallback does not move
        /// on while the form stays open.
        /// </summary>
        private string defaultBeginMonth = DateAndTime.Today.ToString((string)global::g.kk.abna());
        private bool isInitialized = false;
        private Dictionary<int, string> itemDictionary = new Dictionary<int, string>();
        /// <summary>
        /// Tooltip for the list grid; it stays null until InitializeTooltips runs, so the list
        /// hover handler needs that call first.
        /// </summary>
        private C1SuperTooltip c_tip = null;
        /// <summary>
        /// Separate tooltip for the footer grid, so hiding one grid's tip leaves the other's state
        /// alone.
        /// </summary>
        private C1SuperTooltip c_footer_tip = null;

        public FormBizByMonth()
        {
            // The form-level Activated, Load and Shown handlers are attached in the constructor,
            // before InitializeComponent runs.
            Activated += FormBizByMonth_Activated;
            Load += FormBizByMonth_Load;
            Shown += FormBizByMonth_Shown;
            InitializeComponent();
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes base.Dispose run even when disposing the components
            // container throws.
            try
            {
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

        internal virtual Label Label43 { get; set; }

        /// <summary>
        /// Setter pattern used by each event-wired control property: unsubscribe the handler from
        /// the previous control, store the new one, then subscribe to it. A null on either side is
        /// skipped, so replacing or clearing a control never leaves a handler on a stale control or
        /// attached twice.
        /// </summary>
        internal virtual Button btn_back
        {
            get { return _btn_back; }
            set
            {
                if (_btn_back != null) _btn_back.Click -= btn_back_Click;
                _btn_back = value;
                if (_btn_back != null) _btn_back.Click += btn_back_Click;
            }
        }

        internal virtual Panel Panel1 { get; set; }

        internal virtual Button btn_output_csv
        {
            get { return _btn_output_csv; }
            set
            {
                if (_btn_output_csv != null) _btn_output_csv.Click -= btn_output_csv_Click;
                _btn_output_csv = value;
                if (_btn_output_csv != null) _btn_output_csv.Click += btn_output_csv_Click;
            }
        }

        internal virtual Button btn_this_month
        {
            get { return _btn_this_month; }
            set
            {
                if (_btn_this_month != null) _btn_this_month.Click -= btn_this_month_Click;
                _btn_this_month = value;
                if (_btn_this_month != null) _btn_this_month.Click += btn_this_month_Click;
            }
        }

        internal virtual Button btn_last_month
        {
            get { return _btn_last_month; }
            set
            {
                if (_btn_last_month != null) _btn_last_month.Click -= btn_last_month_Click;
                _btn_last_month = value;
                if (_btn_last_month != null) _btn_last_month.Click += btn_last_month_Click;
            }
        }

        internal virtual Button btn_last_year
        {
            get { return _btn_last_year; }
            set
            {
                if (_btn_last_year != null) _btn_last_year.Click -= btn_last_year_Click;
                _btn_last_year = value;
                if (_btn_last_year != null) _btn_last_year.Click += btn_last_year_Click;
            }
        }

        internal virtual Button btn_aggr
        {
            get { return _btn_aggr; }
            set
            {
                if (_btn_aggr != null) _btn_aggr.Click -= btn_aggr_Click;
                _btn_aggr = value;
                if (_btn_aggr != null) _btn_aggr.Click += btn_aggr_Click;
            }
        }

        internal virtual Panel Panel4 { get; set; }

        internal virtual Panel pnl_rangemonth { get; set; }

        internal virtual Label Label9 { get; set; }

        internal virtual Panel pnl_daterange { get; set; }

        internal virtual Label lbl_rangemonth
        {
            get { return _lbl_rangemonth; }
            set
            {
                if (_lbl_rangemonth != null) _lbl_rangemonth.TextChanged -= lbl_rangemonth_TextChanged;
                _lbl_rangemonth = value;
                if (_lbl_rangemonth != null) _lbl_rangemonth.TextChanged += lbl_rangemonth_TextChanged;
            }
        }

        internal virtual NumericUpDown updown_rangemonth
        {
            get { return _updown_rangemonth; }
            set
            {
                if (_updown_rangemonth != null) _updown_rangemonth.ValueChanged -= updown_rangemonth_ValueChanged;
                _updown_rangemonth = value;
                if (_updown_rangemonth != null) _updown_rangemonth.ValueChanged += updown_rangemonth_ValueChanged;
            }
        }

        internal virtual Label Label6 { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual Panel pnl_beginmonth { get; set; }

        /// <summary>
        /// The begin-month text box carries three handlers, and all three are moved together so
        /// KeyPress, Enter and Leave stay on the same control.
        /// </summary>
        internal virtual TextBox tbx_beginmonth
        {
            get { return _tbx_beginmonth; }
            set
            {
                if (_tbx_beginmonth != null)
                {
                    _tbx_beginmonth.KeyPress -= tbx_beginmonth_KeyPress;
                    _tbx_beginmonth.Leave -= tbx_beginmonth_Leave;
                    _tbx_beginmonth.Enter -= tbx_beginmonth_Enter;
                }
                _tbx_beginmonth = value;
                if (_tbx_beginmonth != null)
                {
                    _tbx_beginmonth.KeyPress += tbx_beginmonth_KeyPress;
                    _tbx_beginmonth.Leave += tbx_beginmonth_Leave;
                    _tbx_beginmonth.Enter += tbx_beginmonth_Enter;
                }
            }
        }

        internal virtual NumericUpDown updown_beginmonth
        {
            get { return _updown_beginmonth; }
            set
            {
                if (_updown_beginmonth != null) _updown_beginmonth.ValueChanged -= updown_beginmonth_ValueChanged;
                _updown_beginmonth = value;
                if (_updown_beginmonth != null) _updown_beginmonth.ValueChanged += updown_beginmonth_ValueChanged;
            }
        }

        internal virtual Label lbl_endmonth { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Panel Panel3 { get; set; }

        /// <summary>
        /// The list grid's scroll, column-resize and hover handlers are moved as a group, removed
        /// from the old grid and added to the new one.
        /// </summary>
        internal virtual C1FlexGrid c1fg_aggr_list
        {
            get { return _c1fg_aggr_list; }
            set
            {
                if (_c1fg_aggr_list != null)
                {
                    _c1fg_aggr_list.AfterScroll -= c1fg_aggr_list_AfterScroll;
                    _c1fg_aggr_list.AfterResizeColumn -= c1fg_aggr_list_AfterResizeColumn;
                    _c1fg_aggr_list.BeforeResizeColumn -= c1fg_aggr_list_BeforeResizeColumn;
                    _c1fg_aggr_list.MouseLeaveCell -= c1fg_aggr_list_MouseLeaveCell;
                    _c1fg_aggr_list.MouseEnterCell -= c1fg_aggr_list_MouseEnterCell;
                }
                _c1fg_aggr_list = value;
                if (_c1fg_aggr_list != null)
                {
                    _c1fg_aggr_list.AfterScroll += c1fg_aggr_list_AfterScroll;
                    _c1fg_aggr_list.AfterResizeColumn += c1fg_aggr_list_AfterResizeColumn;
                    _c1fg_aggr_list.BeforeResizeColumn += c1fg_aggr_list_BeforeResizeColumn;
                    _c1fg_aggr_list.MouseLeaveCell += c1fg_aggr_list_MouseLeaveCell;
                    _c1fg_aggr_list.MouseEnterCell += c1fg_aggr_list_MouseEnterCell;
                }
            }
        }

        internal virtual Label line_2 { get; set; }

        internal virtual Label line_1 { get; set; }

        internal virtual Label lbl_aggr_range { get; set; }

        internal virtual GroupBox gbx_aggr_range { get; set; }

        internal virtual ComboBox cbbx_category { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Label Label4 { get; set; }

        /// <summary>
        /// Only hover events are wired for the footer grid; they drive c_footer_tip.
        /// </summary>
        internal virtual C1FlexGrid c1fg_aggr_footer
        {
            get { return _c1fg_aggr_footer; }
            set
            {
                if (_c1fg_aggr_footer != null)
                {
                    _c1fg_aggr_footer.MouseLeaveCell -= c1fg_aggr_footer_MouseLeaveCell;
                    _c1fg_aggr_footer.MouseEnterCell -= c1fg_aggr_footer_MouseEnterCell;
                }
                _c1fg_aggr_footer = value;
                if (_c1fg_aggr_footer != null)
                {
                    _c1fg_aggr_footer.MouseLeaveCell += c1fg_aggr_footer_MouseLeaveCell;
                    _c1fg_aggr_footer.MouseEnterCell += c1fg_aggr_footer_MouseEnterCell;
                }
            }
        }

        internal virtual Button btn_output_excel
        {
            get { return _btn_output_excel; }
            set
            {
                if (_btn_output_excel != null) _btn_output_excel.Click -= btn_output_excel_Click;
                _btn_output_excel = value;
                if (_btn_output_excel != null) _btn_output_excel.Click += btn_output_excel_Click;
            }
        }

        internal virtual Label lbl_fileoutput_xls_warning { get; set; }

        internal virtual Button btn_dummy { get; set; }

        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 { get; set; }

        internal virtual Panel pnl_DEBUG_multi_clinic { get; set; }

        internal virtual CheckBox cbx_DEBUG_multi_clinic { get; set; }

        internal virtual Label Label30 { get; set; }

        internal virtual Label lbl_multi_clinic_no_anicom { get; set; }

        internal virtual RadioButton rbtn_by_item_num
        {
            get { return _rbtn_by_item_num; }
            set
            {
                if (_rbtn_by_item_num != null) _rbtn_by_item_num.CheckedChanged -= rbtn_by_item_num_CheckedChanged;
                _rbtn_by_item_num = value;
                if (_rbtn_by_item_num != null) _rbtn_by_item_num.CheckedChanged += rbtn_by_item_num_CheckedChanged;
            }
        }

        internal virtual RadioButton rbtn_by_item_linenum
        {
            get { return _rbtn_by_item_linenum; }
            set
            {
                if (_rbtn_by_item_linenum != null) _rbtn_by_item_linenum.CheckedChanged -= rbtn_by_item_linenum_CheckedChanged;
                _rbtn_by_item_linenum = value;
                if (_rbtn_by_item_linenum != null) _rbtn_by_item_linenum.CheckedChanged += rbtn_by_item_linenum_CheckedChanged;
            }
        }

        internal virtual GroupBox GroupBox1 { get; set; }

        internal virtual Label Label5 { get; set; }

        internal virtual GroupBox GroupBox2 { get; set; }

        internal virtual Label Label7 { get; set; }

        /// <summary>
        /// Order matters here: BeforeModeChange runs before the parent form's mode is set to
        /// MODE_SALES, and FormHiding subscribers are notified before HideForm is called.
        /// </summary>
        private void btn_back_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;
            RaiseFormHiding(sender, e);
            HideForm();
        }

        private void RaiseFormHiding(object sender, EventArgs e)
        {
            // Copying the event delegate to a local keeps the null check and the call on the same
            // instance, so a subscriber removing itself in between cannot cause a call through
            // null.
            FormHidingEventHandler handler = FormHiding;
            if (handler != null)
            {
                handler(sender, e);
            }
        }

        /// <summary>
        /// Validates the begin month when the text box loses focus. On success the text is
        /// rewritten in the same format as defaultBeginMonth; on failure the user is warned and the
        /// text is reset.
        /// </summary>
        private void tbx_beginmonth_Leave(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            string errorMessage = "";
            // CheckMonth fills errorMessage through the ref parameter, and the dialog shows that
            // text when CheckMonth returns false.
            if (global::w.EtcFunction.CheckMonth(tbx.Text, ref errorMessage))
            {
                // Parsing with Conversions.ToDate and formatting again turns any accepted spelling
                // of the month into one text form. The caret then moves to the end of that text.
                tbx.Text = Conversions.ToDate(tbx.Text).ToString((string)global::g.kk.abna());
                tbx.SelectionStart = tbx.Text.Length;
            }
            else
            {
                // The modal dialog blocks until it is dismissed. Focus then returns to the text
                // box and its text is replaced with defaultBeginMonth, so the box never keeps a
                // rejected value.
                DialogDefault dialog = new DialogDefault(errorMessage, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                tbx.Focus();
                tbx.Text = defaultBeginMonth;
            }
        }

        /// <summary>
        /// Both tooltips use the same timing: a 500 ms automatic delay and 7000 ms before they hide
        /// on their own. They share an 8-point regular font, and each gets its own Popup handler.
        /// </summary>
        private void InitializeTooltips()
        {
            c_tip = new C1SuperTooltip();
            c_tip.AutomaticDelay = 500;
            c_tip.AutoPopDelay = 7000;
            c_tip.Font = new Font((string)global::g.kk.xmq(), 8f, FontStyle.Regular);
            c_tip.Popup += c_tip_Popup;
            c_footer_tip = new C1SuperTooltip();
            c_footer_tip.AutomaticDelay = 500;
            c_footer_tip.AutoPopDelay = 7000;
            c_footer_tip.Font = new Font((string)global::g.kk.xmq(), 8f, FontStyle.Regular);
            c_footer_tip.Popup += c_footer_tip_Popup;
        }

        /// <summary>
        /// Maps a grid column index to the smallest value that earns a tooltip. Columns up to 24
        /// alternate: odd columns use 1,000 and even columns use 1,000,000. Column 25 uses 100,000,
        /// and every column after 25 uses 1,000,000,000. Example: col 7 gives 1000, col 8 gives
        /// 1000000 and col 30 gives 1000000000.
        /// </summary>
        private static decimal GetTooltipThreshold(int col)
        {
            if (col <= 24)
            {
                return col % 2 == 1 ? 1000m : 1000000m;
            }
            if (col == 25)
            {
                return 100000m;
            }
            return 1000000000m;
        }

        /// <summary>
        /// Builds the tooltip text by joining fixed pieces around the cell value. The tip is set on
        /// the whole grid control only when the value reaches the column's threshold. Example:
        /// "2500" in column 3 meets the 1000 threshold and the tip is set, while "999" in the same
        /// column hides it.
        /// </summary>
        private static void ShowValueTooltip(C1SuperTooltip tip, Control grid, string value, int col)
        {
            string message = (string)global::g.kk.zal();
            message = string.Concat(message, (string)global::g.kk.zam(), value, (string)global::g.kk.zao());
            message = string.Concat(message, (string)global::g.kk.zap());
            // Both callers check Versioned.IsNumeric before calling, so Conversions.ToDecimal
            // receives numeric text here.
            if (Conversions.ToDecimal(value) >= GetTooltipThreshold(col))
            {
                tip.SetToolTip(grid, message);
            }
            else
            {
                tip.Hide();
            }
        }

        /// <summary>
        /// Uses the grid's MouseRow and MouseCol, not the event args, to pick the cell under the
        /// pointer.
        /// </summary>
        private void c1fg_aggr_list_MouseEnterCell(object sender, RowColEventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            int row = grid.MouseRow;
            int col = grid.MouseCol;
            // Fixed header rows, and the one column found by name through Cols.IndexOf, get no
            // tooltip and hide the current one. A data cell whose text is not numeric leaves the
            // tip as it is.
            if (row >= grid.Rows.Fixed && col != grid.Cols.IndexOf((string)global::g.kk.ariw()))
            {
                string value = Conversions.ToString(grid[row, col]);
                if (Versioned.IsNumeric(value))
                {
                    ShowValueTooltip(c_tip, grid, value, col);
                }
            }
            else
            {
                c_tip.Hide();
            }
        }

        private void c1fg_aggr_list_MouseLeaveCell(object sender, RowColEventArgs e)
        {
        }

        /// <summary>
        /// The footer grid treats only its first row (index 0) as holding values; any other row, or
        /// non-numeric text, hides the footer tip.
        /// </summary>
        private void c1fg_aggr_footer_MouseEnterCell(object sender, RowColEventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            int row = grid.MouseRow;
            int col = grid.MouseCol;
            if (row == 0)
            {
                string value = Conversions.ToString(grid[row, col]);
                if (Versioned.IsNumeric(value))
                {
                    ShowValueTooltip(c_footer_tip, grid, value, col);
                }
                else
                {
                    c_footer_tip.Hide();
                }
            }
            else
            {
                c_footer_tip.Hide();
            }
        }

        /// <summary>
        /// Leaving any footer cell hides the footer tip, so it does not stay up over the next cell.
        /// </summary>
        private void c1fg_aggr_footer_MouseLeaveCell(object sender, RowColEventArgs e)
        {
            c_footer_tip.Hide();
        }

        /// <summary>
        /// Writes value columns from index 2 onward and leaves columns 0 and 1 to the caller. Even
        /// columns are written as given, and odd columns are converted with Conversions.ToInteger
        /// and then formatted. Example: a six-element array writes columns 2 and 4 as given and
        /// columns 3 and 5 as formatted integers.
        /// </summary>
        private static void WriteValueCells(XLSheet sheet, int row, object[] values, XLStyle style)
        {
            for (int col = 2; col < values.Length; col++)
            {
                sheet[row, col].Style = style;
                if (col % 2 == 0)
                {
                    sheet[row, col].Value = values[col];
                }
                else
                {
                    // Conversions.ToInteger rounds a fractional value and throws on text that is
                    // not numeric, so odd columns must hold numbers.
                    sheet[row, col].Value = Conversions.ToInteger(values[col]).ToString((string)global::g.kk.yie());
                }
            }
        }

        /// <summary>
        /// Builds one workbook on its first sheet and saves it to fileName: the header goes in row
        /// 0, each entry of rows gets one sheet row, and an optional footer row comes last.
        /// Example: three rows and a footer fill sheet rows 0 to 4, with the footer at row 4.
        /// </summary>
        private void ExportExcel(string fileName, List<object[]> rows, object[] header, object[] footer = null)
        {
            try
            {
                C1XLBook book = new C1XLBook();
                XLSheet sheet = book.Sheets[0];
                // The two styles share the same number format and 10-point font and differ only in
                // horizontal alignment. The left style is used only for column 1 of data rows.
                XLStyle leftStyle = new XLStyle(book);
                leftStyle.Format = (string)global::g.kk.abin();
                leftStyle.Font = new Font((string)global::g.kk.yge(), 10f);
                leftStyle.AlignHorz = XLAlignHorzEnum.Left;
                XLStyle rightStyle = new XLStyle(book);
                rightStyle.Format = (string)global::g.kk.abin();
                rightStyle.Font = new Font((string)global::g.kk.yge(), 10f);
                rightStyle.AlignHorz = XLAlignHorzEnum.Right;

                int row = 0;
                // Every header cell is right-aligned, whatever it holds.
                for (int col = 0; col < header.Length; col++)
                {
                    sheet[row, col].Style = rightStyle;
                    sheet[row, col].Value = header[col];
                }

                // row is advanced before each write, so the first data row lands at 1, under the
                // header. Column 0 is written as given and column 1 as text.
                foreach (object[] values in rows)
                {
                    row++;
                    sheet[row, 0].Style = rightStyle;
                    sheet[row, 0].Value = values[0];
                    sheet[row, 1].Style = leftStyle;
                    sheet[row, 1].Value = Conversions.ToString(values[1]);
                    WriteValueCells(sheet, row, values, rightStyle);
                }

                // The footer row has blank cells in columns 0 and 1 and reuses WriteValueCells for
                // the rest, so its values get the same even/odd handling as data rows.
                if (footer != null)
                {
                    row++;
                    sheet[row, 0].Style = rightStyle;
                    sheet[row, 0].Value = "";
                    sheet[row, 1].Style = rightStyle;
                    sheet[row, 1].Value = "";
                    WriteValueCells(sheet, row, footer, rightStyle);
                }

                book.Save(fileName);
            }
            catch (Exception ex)
            {
                // Any failure, including one from Save, reaches the caller as a plain Exception
                // that carries only the original message.
                throw new Exception(ex.Message);
            }
        }
    }
}
