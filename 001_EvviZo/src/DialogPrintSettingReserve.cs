/*
 * Dialog form that prints reservation data: it holds a DataTable handed in by its caller, plus
 * date-range inputs, radio buttons and print-setting controls. The print settings (printer, paper,
 * orientation, source, colour and two margin widths) live in form fields. They are read from the
 * registry with a fallback to a common key and written back to two registry locations.
 * GetReserveData loads reservation rows for the begin and end date strings from SQL Server.
 * GetMargins turns a block width plus top and bottom limits into page margins that centre the
 * block inside the printer's printable area. Controls are exposed through properties whose setters
 * move event handlers from the old control to the new one, so the handlers follow whatever control
 * is assigned.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using w;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogPrintSettingReserve : Form
    {
        /// <summary>
        /// Takes the table the dialog works on. Load and Shown are hooked and every settings field
        /// is reset before InitializeComponent, so the designer code runs against known values.
        /// dtBase is stored last, after the controls exist. Only the reference is kept, so later
        /// changes made to dtBase by other code are visible through dtReserve.
        /// </summary>
        internal DialogPrintSettingReserve(DataTable dtBase)
        {
            Load += DialogPrintSettingReserve_Load;
            Shown += DialogPrintSettingReserve_Shown;
            dtReserve = null;
            tmpTimer = null;
            REG_PATH = ac.REG_PATH;
            strPrinterName = "";
            strPaperName = "";
            // Orientation and colour start from the shared values in ac. The printer, paper,
            // source and date strings start empty, and both margin widths start at zero.
            landscape = ac.landscape;
            strPrtColor = ac.strPrtColor;
            sourceName = "";
            intMarginWidth = 0;
            intMarginWidth1 = 0;
            strRsrvBeginDate = "";
            strRsrvEndDate = "";
            strEnterText = "";
            InitializeComponent();
            dtReserve = dtBase;
        }

        /// <summary>
        /// Setting DialogResult to Cancel before closing lets a caller that opened the form with
        /// ShowDialog tell a cancel apart from other outcomes.
        /// </summary>
        private void btnCancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// Returns the string stored under regName. It looks first in the key for tblname, then in
        /// the common key, and falls back to defval when neither gives a non-empty value. Example:
        /// if the table key is missing but the common key holds "A4" under regName, the result is
        /// "A4". If the table key exists with an empty value, defval is returned at once and the
        /// common key is never read.
        /// </summary>
        private string GetRegistory(string tblname, string regName, string defval)
        {
            string str = "";
            object registry = null;
            // The key name is ac.ReadReg followed by tblname. It is looked up only when that
            // result is non-empty; otherwise registry stays null and the common key is tried.
            string text = ac.ReadReg + tblname;
            if (Operators.CompareString(text, "", false) != 0)
            {
                string path = ac.REG_PATH + @"\" + text;
                // Registry.GetValue returns null when the key itself is missing, and the supplied
                // default when only the value is missing. So null here means no such key, and an
                // empty string means the key exists without this value.
                registry = Registry.GetValue(path, regName, "");
            }

            // A present key decides the result even when its value is empty; only a missing key,
            // or an empty key name, leads on to the common key.
            if (registry != null)
            {
                string str3 = Conversions.ToString(registry);
                if (Operators.CompareString(str3, "", false) == 0)
                    str = defval;
                else
                    str = str3;
            }
            else
            {
                // The common key is the second and last place searched; if it is missing too, the
                // result is defval.
                text = ac.COMMON_REGKEY;
                string str5 = ac.REG_PATH + @"\" + text;
                registry = Registry.GetValue(str5, regName, "");
                if (registry != null)
                {
                    string str6 = Conversions.ToString(registry);
                    if (Operators.CompareString(str6, "", false) == 0)
                        str = defval;
                    else
                        str = str6;
                }
                else
                    str = defval;
            }

            return str;
        }

        /// <summary>
        /// Writes the six current print settings as strings through SetRegistory, passing ac.ox as
        /// the table name. The values come straight from the form fields, so those fields must hold
        /// the wanted settings before this runs.
        /// </summary>
        private void SavePrintSetting()
        {
            string tblname = ac.ox;
            SetRegistory(tblname, ac.REG_NAME_PRINTERNAME, strPrinterName);
            SetRegistory(tblname, ac.REG_NAME_PAPERNAME, strPaperName);
            // Both margin widths are converted to text and stored together as one joined registry
            // value rather than as two separate values.
            SetRegistory(tblname, ac.wO, Conversions.ToString(intMarginWidth) + "" + Conversions.ToString(intMarginWidth1));
            SetRegistory(tblname, ac.REG_NAME_LANDSCAPE, landscape);
            SetRegistory(tblname, ac.REG_NAME_SOURCENAME, sourceName);
            SetRegistory(tblname, ac.REG_NAME_COLOR, strPrtColor);
        }

        /// <summary>
        /// Writes value under regName to two registry locations built from REG_PATH: first the path
        /// that includes ac.ox, then a second one. The writes sit in separate try blocks, so if the
        /// first fails it is reported in a message box and the second is still attempted. A failure
        /// of the second is ignored. Registry.SetValue creates a missing key before writing.
        /// </summary>
        private void SetRegistory(string tblname, string regName, string value)
        {
            try
            {
                string path = ac.REG_PATH + "" + ac.ox;
                Registry.SetValue(path, regName, value);
            }
            catch (Exception ex)
            {
                // Only the exception's message text is shown; the dialog carries on and the caller
                // receives no exception.
                MessageBox.Show("" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            try
            {
                string commonPath = ac.REG_PATH + "";
                Registry.SetValue(commonPath, regName, value);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Returns margins in hundredths of an inch that centre a block of the given width
        /// horizontally in the printer's printable area. top and bottom are compared as millimetres
        /// and raised to at least the unprintable strips. width is divided by 56.7 before it is
        /// compared with millimetre values. The right margin is always set to 0.
        /// </summary>
        private Margins GetMargins(PrintDocument doc, double width, double top, double bottom)
        {
            Margins margins = doc.PrinterSettings.DefaultPageSettings.Margins;
            try
            {
                // Worked example: width 5670 gives 100. A printable area 800 wide starting at X 25
                // becomes 203.2 wide at X 6.35 below, so side is 51.6 and left is 57.95. That
                // gives a left margin of round(57.95 / 0.254) = 228.
                double widthMm = width / 56.7;
                RectangleF area = doc.DefaultPageSettings.PrintableArea;
                // In landscape the area's axes are swapped, X with Y and width with height, so its
                // values describe the rotated page the block is laid out on.
                if (doc.DefaultPageSettings.Landscape)
                    area = new RectangleF(area.Y, area.X, area.Height, area.Width);

                // Multiplying by 0.254 turns the area's hundredths of an inch into millimetres,
                // the unit that widthMm, top and bottom are compared in.
                RectangleF areaMm = new RectangleF((float)(area.X * 0.254), (float)(area.Y * 0.254), (float)(area.Width * 0.254), (float)(area.Height * 0.254));
                // Half of the space left over beside the block, which is the gap on each side when
                // it is centred.
                double side = (areaMm.Width - widthMm) / 2d;
                // If the block is wider than the printable area, the gap is zero rather than
                // negative, so the block starts at the area's own left edge.
                if (side < 0d)
                    side = 0d;

                double left = areaMm.X + side;
                // The printable area's own top offset is the smallest allowed top; a smaller
                // requested top is raised to it.
                double minTop = areaMm.Y;
                if (top < minTop)
                    top = minTop;

                // The page height in millimetres comes from the page bounds. What remains below
                // the printable area is the unprintable bottom strip.
                double minBottom = doc.DefaultPageSettings.Bounds.Height * 0.254 - areaMm.Y - areaMm.Height;
                // A requested bottom smaller than that strip is raised to it, matching the top
                // check.
                if (bottom < minBottom)
                    bottom = minBottom;

                // Millimetres are divided by 0.254 and rounded to whole hundredths of an inch. The
                // checked context makes an out-of-range double-to-int conversion throw
                // OverflowException instead of wrapping; the catch below passes that on.
                margins = checked(new Margins((int)Math.Round(left / 0.254), 0, (int)Math.Round(top / 0.254), (int)Math.Round(bottom / 0.254)));
            }
            catch (Exception ex)
            {
                // Any failure, including one from reading the printer settings, is rethrown as a
                // plain Exception carrying only the message, so callers see neither the original
                // exception type nor its stack trace.
                throw new Exception(ex.Message);
            }

            return margins;
        }

        /// <summary>
        /// Queries reservation rows for the current begin and end date fields and returns them in a
        /// new DataTable. Any failure while connecting, running the command or loading rows is
        /// swallowed. The caller therefore always gets a table rather than an exception, and an
        /// empty table can mean either a failure or no matching rows.
        /// </summary>
        private DataTable GetReserveData()
        {
            DataTable dt = new DataTable();
            try
            {
                // A null date is treated as empty, and each single quote is doubled, which is how
                // SQL Server writes a quote inside a string literal.
                string beginDate = (strRsrvBeginDate ?? "").Replace("'", "''");
                string endDate = (strRsrvEndDate ?? "").Replace("'", "''");
                StringBuilder sql = new StringBuilder();
                sql.Append("" + ac.TBL_RESERVE);
                sql.Append("" + beginDate + "");
                sql.Append("" + endDate + "");
                sql.Append("");
                sql.Append("");
                // The using block closes the connection whether the query finishes or throws. The
                // catch sits outside it, so the connection is already closed when an exception is
                // swallowed.
                using (SqlConnection cn = new SqlConnection(ac.ConnectionString1))
                {
                    cn.Open();
                    SqlCommand cmd = cn.CreateCommand();
                    cmd.CommandText = sql.ToString();
                    // DataTable.Load reads the whole result set, creating columns from the
                    // result's schema when the table has none.
                    dt.Load(cmd.ExecuteReader());
                }
            }
            catch (Exception)
            {
            }

            // A copy is returned, so the caller gets a separate table with the same schema and
            // rows as the one filled here.
            return dt.Copy();
        }

        /// <summary>
        /// Stores the text the begin-date box held when it gained focus. sender is cast to TextBox,
        /// so attaching this handler to any other control type throws InvalidCastException.
        /// </summary>
        private void tbxBeginDate_Enter(object sender, EventArgs e)
        {
            strEnterText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Writes the same field as the begin-date handler, so entering one date box overwrites the
        /// text saved for the other.
        /// </summary>
        private void tbxEndDate_Enter(object sender, EventArgs e)
        {
            strEnterText = ((TextBox)sender).Text;
        }

        /// <summary>
        /// Disposes the designer's component container only when disposing is true, which is the
        /// call from Dispose() and not from a finalizer. base.Dispose sits in finally, so the
        /// form's own resources are released even if disposing the container throws.
        /// </summary>
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Control properties without events only store the control. The Synchronized attribute
        /// makes each setter lock on the form instance while it assigns.
        /// </summary>
        internal virtual Panel pnl_btns
        {
            get
            {
                return this._pnl_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_btns = value;
            }
        }

        /// <summary>
        /// The setter unhooks btnPreview_Click from the previous button before hooking it to the
        /// new one. Replacing the button therefore leaves no click handler on the old one and never
        /// attaches it twice to the new one. A freshly built delegate can remove the earlier one
        /// because delegates for the same method and target compare equal.
        /// </summary>
        internal virtual Button btn_preview
        {
            get
            {
                return this._btn_preview;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnPreview_Click);
                if (this._btn_preview != null)
                    this._btn_preview.Click -= handler;

                this._btn_preview = value;
                if (this._btn_preview != null)
                    this._btn_preview.Click += handler;

            }
        }

        /// <summary>
        /// Whichever button is assigned here gets btnCancel_Click, which closes the dialog with
        /// Cancel; the previous button loses it.
        /// </summary>
        internal virtual Button btn_cancel
        {
            get
            {
                return this._btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnCancel_Click);
                if (this._btn_cancel != null)
                    this._btn_cancel.Click -= handler;

                this._btn_cancel = value;
                if (this._btn_cancel != null)
                    this._btn_cancel.Click += handler;

            }
        }

        /// <summary>
        /// Assigning a button here moves btnPrintExe_Click to it; assigning null only detaches the
        /// handler from the old button.
        /// </summary>
        internal virtual Button btn_print
        {
            get
            {
                return this._btn_print;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnPrintExe_Click);
                if (this._btn_print != null)
                    this._btn_print.Click -= handler;

                this._btn_print = value;
                if (this._btn_print != null)
                    this._btn_print.Click += handler;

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

        internal virtual CheckBox cbx_print_dupe
        {
            get
            {
                return this._cbx_print_dupe;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_print_dupe = value;
            }
        }

        internal virtual Panel pnl_print
        {
            get
            {
                return this._pnl_print;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_print = value;
            }
        }

        internal virtual GroupBox gbx_msg
        {
            get
            {
                return this._gbx_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._gbx_msg = value;
            }
        }

        internal virtual Label lbl_msg
        {
            get
            {
                return this._lbl_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg = value;
            }
        }

        internal virtual GroupBox gbx_prt_setting
        {
            get
            {
                return this._gbx_prt_setting;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._gbx_prt_setting = value;
            }
        }

        internal virtual Label lbl_msg_prtset_not_exist
        {
            get
            {
                return this._lbl_msg_prtset_not_exist;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg_prtset_not_exist = value;
            }
        }

        internal virtual Label lbl_land
        {
            get
            {
                return this._lbl_land;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_land = value;
            }
        }

        /// <summary>
        /// btnPrintSetting_Click follows whichever button is stored here, moved the same way as on
        /// the other buttons.
        /// </summary>
        internal virtual Button btn_prt_setting
        {
            get
            {
                return this._btn_prt_setting;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnPrintSetting_Click);
                if (this._btn_prt_setting != null)
                    this._btn_prt_setting.Click -= handler;

                this._btn_prt_setting = value;
                if (this._btn_prt_setting != null)
                    this._btn_prt_setting.Click += handler;

            }
        }

        internal virtual Label lbl_paper_name
        {
            get
            {
                return this._lbl_paper_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_paper_name = value;
            }
        }

        internal virtual Label lbl_prt_name
        {
            get
            {
                return this._lbl_prt_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_prt_name = value;
            }
        }

        internal virtual Label Label13
        {
            get
            {
                return this._Label13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label13 = value;
            }
        }

        internal virtual Label Label14
        {
            get
            {
                return this._Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label14 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                return this._Label15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label15 = value;
            }
        }

        internal virtual Label lbl_msg_prtset_load
        {
            get
            {
                return this._lbl_msg_prtset_load;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg_prtset_load = value;
            }
        }

        internal virtual Button btn_dummy
        {
            get
            {
                return this._btn_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_dummy = value;
            }
        }

        internal virtual Label lbl_msg_rsrv_date
        {
            get
            {
                return this._lbl_msg_rsrv_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg_rsrv_date = value;
            }
        }

        internal virtual Panel pnl_range
        {
            get
            {
                return this._pnl_range;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_range = value;
            }
        }

        /// <summary>
        /// The Enter, TextChanged, KeyPress and Leave handlers move together from the old text box
        /// to the new one. All four are removed before the field changes, so none stays attached to
        /// a replaced control.
        /// </summary>
        internal virtual TextBox tbx_enddate
        {
            get
            {
                return this._tbx_enddate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler1 = new EventHandler(this.tbxEndDate_Enter);
                EventHandler handler2 = new EventHandler(this.tbxEndDate_TextChanged);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.tbxEndDate_KeyPress);
                EventHandler handler4 = new EventHandler(this.tbxEndDate_Leave);
                if (this._tbx_enddate != null)
                {
                    this._tbx_enddate.Enter -= handler1;
                    this._tbx_enddate.TextChanged -= handler2;
                    this._tbx_enddate.KeyPress -= handler3;
                    this._tbx_enddate.Leave -= handler4;
                }

                this._tbx_enddate = value;
                if (this._tbx_enddate != null)
                {
                    this._tbx_enddate.Enter += handler1;
                    this._tbx_enddate.TextChanged += handler2;
                    this._tbx_enddate.KeyPress += handler3;
                    this._tbx_enddate.Leave += handler4;
                }
            }
        }

        /// <summary>
        /// Wires the same four events as the end-date box, to the begin-date handlers;
        /// tbxBeginDate_Enter is the one that records strEnterText.
        /// </summary>
        internal virtual TextBox tbx_begindate
        {
            get
            {
                return this._tbx_begindate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler1 = new KeyPressEventHandler(this.tbxBeginDate_KeyPress);
                EventHandler handler2 = new EventHandler(this.tbxBeginDate_Leave);
                EventHandler handler3 = new EventHandler(this.tbxBeginDate_Enter);
                EventHandler handler4 = new EventHandler(this.tbxBeginDate_TextChanged);
                if (this._tbx_begindate != null)
                {
                    this._tbx_begindate.KeyPress -= handler1;
                    this._tbx_begindate.Leave -= handler2;
                    this._tbx_begindate.Enter -= handler3;
                    this._tbx_begindate.TextChanged -= handler4;
                }

                this._tbx_begindate = value;
                if (this._tbx_begindate != null)
                {
                    this._tbx_begindate.KeyPress += handler1;
                    this._tbx_begindate.Leave += handler2;
                    this._tbx_begindate.Enter += handler3;
                    this._tbx_begindate.TextChanged += handler4;
                }
            }
        }

        /// <summary>
        /// btnRangeEndDate_Click moves with this button when it is replaced.
        /// </summary>
        internal virtual Button btn_range_enddate
        {
            get
            {
                return this._btn_range_enddate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnRangeEndDate_Click);
                if (this._btn_range_enddate != null)
                    this._btn_range_enddate.Click -= handler;

                this._btn_range_enddate = value;
                if (this._btn_range_enddate != null)
                    this._btn_range_enddate.Click += handler;

            }
        }

        /// <summary>
        /// btnRangeBeginDate_Click moves with this button when it is replaced.
        /// </summary>
        internal virtual Button btn_range_begindate
        {
            get
            {
                return this._btn_range_begindate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnRangeBeginDate_Click);
                if (this._btn_range_begindate != null)
                    this._btn_range_begindate.Click -= handler;

                this._btn_range_begindate = value;
                if (this._btn_range_begindate != null)
                    this._btn_range_begindate.Click += handler;

            }
        }

        internal virtual Label Label7
        {
            get
            {
                return this._Label7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label7 = value;
            }
        }

        /// <summary>
        /// CheckedChanged on this radio button runs radioButtonRange_CheckedChanged. The handler is
        /// detached from the old control and attached to the new one.
        /// </summary>
        internal virtual RadioButton rbtn_range
        {
            get
            {
                return this._rbtn_range;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.radioButtonRange_CheckedChanged);
                if (this._rbtn_range != null)
                    this._rbtn_range.CheckedChanged -= handler;

                this._rbtn_range = value;
                if (this._rbtn_range != null)
                    this._rbtn_range.CheckedChanged += handler;

            }
        }

        /// <summary>
        /// radioButtonDispData_CheckedChanged follows the radio button stored here, wired the same
        /// way as the range option.
        /// </summary>
        internal virtual RadioButton rbtn_dispdata
        {
            get
            {
                return this._rbtn_dispdata;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.radioButtonDispData_CheckedChanged);
                if (this._rbtn_dispdata != null)
                    this._rbtn_dispdata.CheckedChanged -= handler;

                this._rbtn_dispdata = value;
                if (this._rbtn_dispdata != null)
                    this._rbtn_dispdata.CheckedChanged += handler;

            }
        }

        internal virtual CheckBox cbx_pagebreak
        {
            get
            {
                return this._cbx_pagebreak;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_pagebreak = value;
            }
        }

        internal virtual Label lbl_info_range
        {
            get
            {
                return this._lbl_info_range;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_info_range = value;
            }
        }

        internal virtual Label lbl_thismonth_enddate
        {
            get
            {
                return this._lbl_thismonth_enddate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_thismonth_enddate = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                return this._Label6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label6 = value;
            }
        }

        internal virtual Label lbl_thismonth_begindate
        {
            get
            {
                return this._lbl_thismonth_begindate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_thismonth_begindate = value;
            }
        }

        /// <summary>
        /// radioButtonThisMonth_CheckedChanged follows the radio button stored here, wired the same
        /// way as the other two options.
        /// </summary>
        internal virtual RadioButton rbtn_thismonth
        {
            get
            {
                return this._rbtn_thismonth;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.radioButtonThisMonth_CheckedChanged);
                if (this._rbtn_thismonth != null)
                    this._rbtn_thismonth.CheckedChanged -= handler;

                this._rbtn_thismonth = value;
                if (this._rbtn_thismonth != null)
                    this._rbtn_thismonth.CheckedChanged += handler;

            }
        }

        /// <summary>
        /// Container for designer-created components; Dispose releases it when the form is disposed
        /// with disposing set to true.
        /// </summary>
        private IContainer components = null;

        /// <summary>
        /// AccessedThroughProperty ties each backing field to the property that wraps it. Assigning
        /// such a field directly would skip the handler wiring done in that property's setter.
        /// </summary>
        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;

        [AccessedThroughProperty("btn_preview")]
        private Button _btn_preview;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_print")]
        private Button _btn_print;

        [AccessedThroughProperty("pnl_est")]
        private Panel _pnl_est;

        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("cbx_print_dupe")]
        private CheckBox _cbx_print_dupe;

        [AccessedThroughProperty("pnl_print")]
        private Panel _pnl_print;

        [AccessedThroughProperty("gbx_msg")]
        private GroupBox _gbx_msg;

        [AccessedThroughProperty("lbl_msg")]
        private Label _lbl_msg;

        [AccessedThroughProperty("gbx_prt_setting")]
        private GroupBox _gbx_prt_setting;

        [AccessedThroughProperty("lbl_msg_prtset_not_exist")]
        private Label _lbl_msg_prtset_not_exist;

        [AccessedThroughProperty("lbl_land")]
        private Label _lbl_land;

        [AccessedThroughProperty("btn_prt_setting")]
        private Button _btn_prt_setting;

        [AccessedThroughProperty("lbl_paper_name")]
        private Label _lbl_paper_name;

        [AccessedThroughProperty("lbl_prt_name")]
        private Label _lbl_prt_name;

        [AccessedThroughProperty("Label13")]
        private Label _Label13;

        [AccessedThroughProperty("Label14")]
        private Label _Label14;

        [AccessedThroughProperty("Label15")]
        private Label _Label15;

        [AccessedThroughProperty("lbl_msg_prtset_load")]
        private Label _lbl_msg_prtset_load;

        [AccessedThroughProperty("btn_dummy")]
        private Button _btn_dummy;

        [AccessedThroughProperty("lbl_msg_rsrv_date")]
        private Label _lbl_msg_rsrv_date;

        [AccessedThroughProperty("pnl_range")]
        private Panel _pnl_range;

        [AccessedThroughProperty("tbx_enddate")]
        private TextBox _tbx_enddate;

        [AccessedThroughProperty("tbx_begindate")]
        private TextBox _tbx_begindate;

        [AccessedThroughProperty("btn_range_enddate")]
        private Button _btn_range_enddate;

        [AccessedThroughProperty("btn_range_begindate")]
        private Button _btn_range_begindate;

        [AccessedThroughProperty("Label7")]
        private Label _Label7;

        [AccessedThroughProperty("rbtn_range")]
        private RadioButton _rbtn_range;

        [AccessedThroughProperty("rbtn_dispdata")]
        private RadioButton _rbtn_dispdata;

        [AccessedThroughProperty("cbx_pagebreak")]
        private CheckBox _cbx_pagebreak;

        [AccessedThroughProperty("lbl_info_range")]
        private Label _lbl_info_range;

        [AccessedThroughProperty("lbl_thismonth_enddate")]
        private Label _lbl_thismonth_enddate;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        [AccessedThroughProperty("lbl_thismonth_begindate")]
        private Label _lbl_thismonth_begindate;

        [AccessedThroughProperty("rbtn_thismonth")]
        private RadioButton _rbtn_thismonth;

        /// <summary>
        /// Table passed to the constructor; the reference is stored as given, not copied.
        /// </summary>
        private DataTable dtReserve;

        private Timer tmpTimer;

        /// <summary>
        /// Registry root copied from ac.REG_PATH in the constructor and fixed there by readonly;
        /// GetRegistory and SetRegistory read ac.REG_PATH directly instead.
        /// </summary>
        private readonly string REG_PATH;

        private string strPrinterName;

        internal string strPaperName;

        /// <summary>
        /// Orientation is held as text, like the other settings, so SavePrintSetting can hand it to
        /// SetRegistory unchanged.
        /// </summary>
        internal string landscape;

        internal string sourceName;

        /// <summary>
        /// Both margin widths start at 0 and are saved together as one registry value by
        /// SavePrintSetting.
        /// </summary>
        private int intMarginWidth;

        private int intMarginWidth1;

        /// <summary>
        /// Begin and end dates of the range are kept as strings. GetReserveData treats null as
        /// empty and doubles quotes before putting them in its query.
        /// </summary>
        private string strRsrvBeginDate;

        private string strRsrvEndDate;

        /// <summary>
        /// Colour setting, starting from ac.strPrtColor and saved under ac.REG_NAME_COLOR.
        /// </summary>
        internal string strPrtColor;

        /// <summary>
        /// Text a date box held when it gained focus, written by both date boxes' Enter handlers.
        /// </summary>
        private string strEnterText;
    }
}
