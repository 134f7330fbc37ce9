/*
 * Builds and drives a modal print-settings dialog for spreadsheets, with one tab per report kind,
 * a shared date-range group and the printer settings read from the registry. The Load handler
 * selects the tab given by m_mode, fills the month labels and range boxes, and loads printer,
 * paper, orientation, source, colour and size from one of two registry keys. set_range turns the
 * chosen radio button into begindate and enddate. The preview and print paths both call it first,
 * and leave with DialogResult OK or Yes so the caller can tell them apart. InitializeComponent
 * must run before Load, because every handler reads the controls it creates.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The spreadsheet print setting dialog's handlers (the range, the print and its preview) and its controls
    // (InitializeComponent).
    public partial class DialogPrintSettingSpreadSheet
    {
        /// <summary>
        /// The page of the chosen spreadsheet is shown, with this and last month's ranges and the saved printer.
        /// </summary>
        private void DialogPrintSettingSpreadSheet_Load(object sender, EventArgs e)
        {
            // TabPage5 is left out of this array, so m_mode indexes past it: m_mode 4 selects
            // TabPage6. A negative or too-large m_mode leaves the control's default tab selected.
            TabPage[] pages = { TabPage1, TabPage2, TabPage3, TabPage4, TabPage6 };
            if (m_mode >= 0 && m_mode < pages.Length)
            {
                TabControl1.SelectedTab = pages[m_mode];
            }
            TabControl1.Selecting += TabControl1_Selecting;

            // The month bounds are computed from the first of the current month. The next month's
            // first day minus one day gives this month's last day, so lengths of 28 to 31 days and
            // leap years need no special case. For a day in March, last month runs from February 1
            // to the day before March 1.
            DateTime first = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1);
            lbl_thismonth_begindate.Text = first.ToString("yyyy/MM/dd");
            lbl_thismonth_enddate.Text = first.AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd");
            lbl_lastmonth_begindate.Text = first.AddMonths(-1).ToString("yyyy/MM/dd");
            lbl_lastmonth_enddate.Text = first.AddDays(-1).ToString("yyyy/MM/dd");
            // A range kept in begindate or enddate takes priority; only an empty value falls back
            // to m_init_text.
            tbx_begindate.Text = begindate != "" ? begindate : m_init_text;
            tbx_enddate.Text = enddate != "" ? enddate : m_init_text;
            rbtn_dispdata.Checked = true;
            // This runs after rbtn_dispdata is checked, so the range panel starts disabled.
            pnl_range.Enabled = rbtn_range.Checked;

            if (m_attendings != null)
            {
                foreach (object item in m_attendings)
                {
                    cbbx_attending.Items.Add(item);
                }
                if (cbbx_attending.Items.Count > 0)
                {
                    cbbx_attending.SelectedIndex = 0;
                }
            }
            pnl_bymonth_attending.Enabled = cbx_bymonth_byattending.Checked;
            cbx_unpaid_contain_excl_del.Checked = m_is_exclude;
            cbx_deposit_contain_excl_del.Checked = m_is_exclude;

            // The landscape key is read only when m_mode is BYMONTH and m_spreadsheet_name differs
            // from CAPTION_SPREADSHEET; every other case reads the plain spreadsheet key.
            string regname = m_mode != BYMONTH || m_spreadsheet_name == Consts.CAPTION_SPREADSHEET ? Consts.REG_KEY_SPREADSHEET : Consts.REG_KEY_SPREADSHEET_LANDSCAPE;
            m_printer_name = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_PRINTERNAME, "");
            // An empty saved printer name means nothing was stored. The default printer from a
            // fresh PrinterSettings is used and handed to setup_initvalue, and the other registry
            // values are not read.
            if (m_printer_name == "")
            {
                m_printer_name = new PrinterSettings().PrinterName;
                setup_initvalue(m_printer_name);
            }
            else
            {
                m_paper_name = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_PAPERNAME, "");
                // m_landscape and m_color pass their current values as defaults, so missing
                // registry entries leave them unchanged.
                m_landscape = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_LANDSCAPE, m_landscape);
                m_source_name = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_SOURCENAME, "");
                m_color = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_COLOR, m_color);
                string[] size = global::w.EtcFunction.GetRegValue(regname, Consts.REG_NAME_PAPERSIZE, "").Split(Consts.SIZE_SEPARATOR.ToCharArray());
                // The size is stored as width, separator, height. It is applied only when it
                // splits into exactly two numeric parts; otherwise m_paper_width and
                // m_paper_height keep their previous values.
                if (size.Length == 2 && Versioned.IsNumeric(size[0]) && Versioned.IsNumeric(size[1]))
                {
                    m_paper_width = Conversions.ToInteger(size[0]);
                    m_paper_height = Conversions.ToInteger(size[1]);
                }
            }
            lbl_prt_name.Text = m_printer_name;
            lbl_paper_name.Text = m_paper_name;
            lbl_land.Text = m_landscape == Consts.VALUE_ON ? Consts.LABEL_LANDSCAPE : Consts.LABEL_PORTRAIT;
            lbl_msg_prtset_load.Visible = false;
            gbx_msg.Visible = false;
        }

        private void DialogPrintSettingSpreadSheet_Shown(object sender, EventArgs e)
        {
            btn_preview.Focus();
        }

        /// <summary>
        /// All four range radio buttons recompute the same flag, so the custom range boxes are
        /// editable only while rbtn_range is checked, whichever button fired the event.
        /// </summary>
        private void rbtn_lastmonth_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void rbtn_thismonth_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void rbtn_range_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void rbtn_dispdata_CheckedChanged(object sender, EventArgs e)
        {
            pnl_range.Enabled = rbtn_range.Checked;
        }

        private void cbx_creditcard_only_CheckedChanged(object sender, EventArgs e)
        {
            pnl_creditcard_only.Enabled = cbx_creditcard_only.Checked;
        }

        private void cbx_bymonth_byattending_CheckedChanged(object sender, EventArgs e)
        {
            pnl_bymonth_attending.Enabled = cbx_bymonth_byattending.Checked;
        }

        private void tbx_begindate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(e);
        }

        private void tbx_enddate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(e);
        }

        private void tbx_begindate_TextChanged(object sender, EventArgs e)
        {
            lbl_info_range.Visible = false;
        }

        private void tbx_enddate_TextChanged(object sender, EventArgs e)
        {
            lbl_info_range.Visible = false;
        }

        private void tbx_begindate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        private void tbx_enddate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        private void btn_range_begindate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            new FormCalendar(btn_range_begindate.PointToScreen(new Point(0, btn_range_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_range_enddate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_range_enddate.PointToScreen(new Point(0, btn_range_enddate.Height)), ref tbx).ShowDialog(this);
        }

        /// <summary>
        /// Enter moves focus to the next control and is swallowed, so the text box never receives
        /// it. Every other key is rejected unless it is a digit, '/' or backspace.
        /// </summary>
        private void date_key_press(KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                SelectNextControl(ActiveControl, true, true, true, true);
                e.Handled = true;
                return;
            }
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        /// <summary>
        /// A typed date is written out in full; one that is no date is refused and the text entered before is restored.
        /// </summary>
        private void date_leave(TextBox tbx)
        {
            // An empty box is accepted unchanged, which lets the user clear a date.
            string err = "";
            if (tbx.Text == "")
            {
                return;
            }
            if (global::w.EtcFunction.CheckDate(tbx.Text, ref err))
            {
                // A valid entry is rewritten in yyyy/MM/dd form, so a one-digit month or day gains
                // a leading zero.
                tbx.Text = Conversions.ToDate(tbx.Text).ToString("yyyy/MM/dd");
            }
            else
            {
                MessageBox.Show(err, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                // Focus is put back on the box, so the user cannot leave the field while it holds
                // text that CheckDate rejects.
                tbx.Text = m_enter_text;
                tbx.Focus();
            }
        }

        /// <summary>
        /// The chosen range goes to begindate/enddate ("" for the data on screen), for the spreadsheet to print from.
        /// </summary>
        private bool set_range()
        {
            // The month options copy the label texts filled in by Load. They are therefore already
            // in yyyy/MM/dd form and need no check.
            if (rbtn_thismonth.Checked)
            {
                begindate = lbl_thismonth_begindate.Text;
                enddate = lbl_thismonth_enddate.Text;
            }
            else if (rbtn_lastmonth.Checked)
            {
                begindate = lbl_lastmonth_begindate.Text;
                enddate = lbl_lastmonth_enddate.Text;
            }
            else if (rbtn_range.Checked)
            {
                // A begin date after the end date fails, but equal dates pass, giving a one-day
                // range. On failure begindate and enddate keep their earlier values.
                if (!Information.IsDate(tbx_begindate.Text) || !Information.IsDate(tbx_enddate.Text) || Conversions.ToDate(tbx_begindate.Text) > Conversions.ToDate(tbx_enddate.Text))
                {
                    lbl_info_range.Visible = true;
                    tbx_begindate.Focus();
                    return false;
                }
                begindate = tbx_begindate.Text;
                enddate = tbx_enddate.Text;
            }
            else
            {
                begindate = "";
                enddate = "";
            }
            return true;
        }

        /// <summary>
        /// DialogResult is set only after the range is valid. Setting it closes the modal dialog,
        /// so a failed check keeps the dialog open with lbl_info_range shown.
        /// </summary>
        private void exec_preview()
        {
            if (!set_range())
            {
                return;
            }
            gbx_msg.Visible = true;
            m_dots = 1;
            Timer1.Start();
            DialogResult = System.Windows.Forms.DialogResult.OK;
        }

        private void btn_print_Click(object sender, EventArgs e)
        {
            if (!set_range())
            {
                return;
            }
            gbx_msg.Visible = true;
            m_dots = 1;
            Timer1.Start();
            // Yes rather than OK marks the print path, so the caller can tell it apart from
            // exec_preview.
            DialogResult = System.Windows.Forms.DialogResult.Yes;
        }

        private void m_frmpreview_Shown(object sender, EventArgs e)
        {
            // Once the preview form appears, the timer and the message group started by
            // exec_preview are turned off.
            Timer1.Stop();
            gbx_msg.Visible = false;
        }

        /// <summary>
        /// Layout is suspended on every container before the properties are set and resumed
        /// afterwards, so positions are applied in one pass. Timer1 is created with the components
        /// container so it is tied to the form's components.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_next = new System.Windows.Forms.Button();
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.pnl_byday = new System.Windows.Forms.Panel();
            this.rbtn_lastmonth = new System.Windows.Forms.RadioButton();
            this.TabPage2 = new System.Windows.Forms.TabPage();
            this.pnl_bymonth = new System.Windows.Forms.Panel();
            this.TabPage3 = new System.Windows.Forms.TabPage();
            this.TabPage4 = new System.Windows.Forms.TabPage();
            this.TabPage5 = new System.Windows.Forms.TabPage();
            this.pnl_nk = new System.Windows.Forms.Panel();
            this.gbx_rep_nk = new System.Windows.Forms.GroupBox();
            this.rbtn_attending_nk = new System.Windows.Forms.RadioButton();
            this.rbtn_director_nk = new System.Windows.Forms.RadioButton();
            this.cbbx_repname_nk = new System.Windows.Forms.ComboBox();
            this.cbx_comment_nk = new System.Windows.Forms.CheckBox();
            this.rbtn_thismonth = new System.Windows.Forms.RadioButton();
            this.lbl_lastmonth_enddate = new System.Windows.Forms.Label();
            this.lbl_lastmonth_begindate = new System.Windows.Forms.Label();
            this.cbx_creditcard_only = new System.Windows.Forms.CheckBox();
            this.cbx_pagebreak = new System.Windows.Forms.CheckBox();
            this.cbx_byday_printdate = new System.Windows.Forms.CheckBox();
            this.rbtn_range = new System.Windows.Forms.RadioButton();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.tbx_begindate = new System.Windows.Forms.TextBox();
            this.lbl_thismonth_enddate = new System.Windows.Forms.Label();
            this.Label7 = new System.Windows.Forms.Label();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.lbl_thismonth_begindate = new System.Windows.Forms.Label();
            this.pnl_creditcard_only = new System.Windows.Forms.Panel();
            this.Label8 = new System.Windows.Forms.Label();
            this.btn_range_begindate = new System.Windows.Forms.Button();
            this.btn_range_enddate = new System.Windows.Forms.Button();
            this.rbtn_dispdata = new System.Windows.Forms.RadioButton();
            this.lbl_msg_bymonth = new System.Windows.Forms.Label();
            this.lbl_msg_byday = new System.Windows.Forms.Label();
            this.gbx_byday = new System.Windows.Forms.GroupBox();
            this.cbx_bymonth_byattending = new System.Windows.Forms.CheckBox();
            this.cbx_bymonth_printdate = new System.Windows.Forms.CheckBox();
            this.cbbx_attending = new System.Windows.Forms.ComboBox();
            this.pnl_range = new System.Windows.Forms.Panel();
            this.pnl_bymonth_attending = new System.Windows.Forms.Panel();
            this.lbl_info_range = new System.Windows.Forms.Label();
            this.pnl_byyear = new System.Windows.Forms.Panel();
            this.cbx_byyear_printdate = new System.Windows.Forms.CheckBox();
            this.lbl_msg_byyear = new System.Windows.Forms.Label();
            this.pnl_unpaid = new System.Windows.Forms.Panel();
            this.cbx_unpaid_printdate = new System.Windows.Forms.CheckBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.cbx_unpaid_contain_excl_del = new System.Windows.Forms.CheckBox();
            this.pnl_btns = new System.Windows.Forms.Panel();
            this.btn_preview = new System.Windows.Forms.Button();
            this.btn_print = new System.Windows.Forms.Button();
            this.pnl_print = new System.Windows.Forms.Panel();
            this.gbx_msg = new System.Windows.Forms.GroupBox();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.gbx_prt_setting = new System.Windows.Forms.GroupBox();
            this.lbl_land = new System.Windows.Forms.Label();
            this.btn_prt_setting = new System.Windows.Forms.Button();
            this.lbl_paper_name = new System.Windows.Forms.Label();
            this.lbl_prt_name = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.lbl_msg_prtset_load = new System.Windows.Forms.Label();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.TabPage6 = new System.Windows.Forms.TabPage();
            this.pnl_deposit = new System.Windows.Forms.Panel();
            this.cbx_deposit_contain_excl_del = new System.Windows.Forms.CheckBox();
            this.cbx_deposit_printdate = new System.Windows.Forms.CheckBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.Panel2.SuspendLayout();
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.gbx_byday.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.TabPage5.SuspendLayout();
            this.pnl_nk.SuspendLayout();
            this.gbx_rep_nk.SuspendLayout();
            this.pnl_byday.SuspendLayout();
            this.pnl_range.SuspendLayout();
            this.pnl_creditcard_only.SuspendLayout();
            this.pnl_bymonth.SuspendLayout();
            this.pnl_bymonth_attending.SuspendLayout();
            this.TabPage3.SuspendLayout();
            this.pnl_byyear.SuspendLayout();
            this.TabPage4.SuspendLayout();
            this.pnl_unpaid.SuspendLayout();
            this.pnl_btns.SuspendLayout();
            this.pnl_print.SuspendLayout();
            this.gbx_msg.SuspendLayout();
            this.gbx_prt_setting.SuspendLayout();
            this.TabPage6.SuspendLayout();
            this.pnl_deposit.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel2
            //
            this.Panel2.Controls.Add(this.btn_cancel);
            this.Panel2.Controls.Add(this.btn_next);
            this.Panel2.Location = new System.Drawing.Point(12, 12);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(230, 40);
            //
            // TabControl1
            //
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Controls.Add(this.TabPage3);
            this.TabControl1.Controls.Add(this.TabPage4);
            this.TabControl1.Controls.Add(this.TabPage5);
            this.TabControl1.Controls.Add(this.TabPage6);
            this.TabControl1.Location = new System.Drawing.Point(12, 60);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.Size = new System.Drawing.Size(520, 150);
            //
            // gbx_byday
            //
            this.gbx_byday.Controls.Add(this.rbtn_lastmonth);
            this.gbx_byday.Controls.Add(this.rbtn_thismonth);
            this.gbx_byday.Controls.Add(this.lbl_lastmonth_enddate);
            this.gbx_byday.Controls.Add(this.lbl_lastmonth_begindate);
            this.gbx_byday.Controls.Add(this.rbtn_range);
            this.gbx_byday.Controls.Add(this.lbl_thismonth_enddate);
            this.gbx_byday.Controls.Add(this.Label6);
            this.gbx_byday.Controls.Add(this.Label5);
            this.gbx_byday.Controls.Add(this.lbl_thismonth_begindate);
            this.gbx_byday.Controls.Add(this.rbtn_dispdata);
            this.gbx_byday.Controls.Add(this.pnl_range);
            this.gbx_byday.Controls.Add(this.lbl_info_range);
            this.gbx_byday.Location = new System.Drawing.Point(12, 218);
            this.gbx_byday.Name = "gbx_byday";
            this.gbx_byday.Size = new System.Drawing.Size(520, 150);
            this.gbx_byday.Text = "期間";
            //
            // pnl_btns
            //
            this.pnl_btns.Controls.Add(this.btn_preview);
            this.pnl_btns.Controls.Add(this.btn_print);
            this.pnl_btns.Location = new System.Drawing.Point(12, 376);
            this.pnl_btns.Name = "pnl_btns";
            this.pnl_btns.Size = new System.Drawing.Size(230, 40);
            //
            // pnl_print
            //
            this.pnl_print.Controls.Add(this.gbx_msg);
            this.pnl_print.Controls.Add(this.gbx_prt_setting);
            this.pnl_print.Location = new System.Drawing.Point(12, 424);
            this.pnl_print.Name = "pnl_print";
            this.pnl_print.Size = new System.Drawing.Size(520, 150);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(12, 12);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_next
            //
            this.btn_next.Location = new System.Drawing.Point(12, 50);
            this.btn_next.Name = "btn_next";
            this.btn_next.Size = new System.Drawing.Size(100, 30);
            this.btn_next.Text = "次へ";
            //
            // TabPage1
            //
            this.TabPage1.Controls.Add(this.pnl_byday);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Size = new System.Drawing.Size(512, 120);
            this.TabPage1.Text = "日別";
            //
            // TabPage2
            //
            this.TabPage2.Controls.Add(this.pnl_bymonth);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Size = new System.Drawing.Size(512, 120);
            this.TabPage2.Text = "月別";
            //
            // TabPage3
            //
            this.TabPage3.Controls.Add(this.pnl_byyear);
            this.TabPage3.Name = "TabPage3";
            this.TabPage3.Size = new System.Drawing.Size(512, 120);
            this.TabPage3.Text = "年別";
            //
            // TabPage4
            //
            this.TabPage4.Controls.Add(this.pnl_unpaid);
            this.TabPage4.Name = "TabPage4";
            this.TabPage4.Size = new System.Drawing.Size(512, 120);
            this.TabPage4.Text = "未収金";
            //
            // TabPage5
            //
            this.TabPage5.Controls.Add(this.pnl_nk);
            this.TabPage5.Name = "TabPage5";
            this.TabPage5.Size = new System.Drawing.Size(512, 120);
            this.TabPage5.Text = "日計";
            //
            // TabPage6
            //
            this.TabPage6.Controls.Add(this.pnl_deposit);
            this.TabPage6.Name = "TabPage6";
            this.TabPage6.Size = new System.Drawing.Size(512, 120);
            this.TabPage6.Text = "預り金";
            //
            // pnl_byday
            //
            this.pnl_byday.Controls.Add(this.cbx_creditcard_only);
            this.pnl_byday.Controls.Add(this.cbx_pagebreak);
            this.pnl_byday.Controls.Add(this.cbx_byday_printdate);
            this.pnl_byday.Controls.Add(this.pnl_creditcard_only);
            this.pnl_byday.Controls.Add(this.lbl_msg_byday);
            this.pnl_byday.Location = new System.Drawing.Point(12, 12);
            this.pnl_byday.Name = "pnl_byday";
            this.pnl_byday.Size = new System.Drawing.Size(500, 110);
            //
            // cbx_creditcard_only
            //
            this.cbx_creditcard_only.Location = new System.Drawing.Point(12, 12);
            this.cbx_creditcard_only.Name = "cbx_creditcard_only";
            this.cbx_creditcard_only.Size = new System.Drawing.Size(140, 22);
            this.cbx_creditcard_only.Text = "クレジットカードのみ";
            //
            // cbx_pagebreak
            //
            this.cbx_pagebreak.Location = new System.Drawing.Point(160, 12);
            this.cbx_pagebreak.Name = "cbx_pagebreak";
            this.cbx_pagebreak.Size = new System.Drawing.Size(140, 22);
            this.cbx_pagebreak.Text = "改ページ";
            //
            // cbx_byday_printdate
            //
            this.cbx_byday_printdate.Location = new System.Drawing.Point(308, 12);
            this.cbx_byday_printdate.Name = "cbx_byday_printdate";
            this.cbx_byday_printdate.Size = new System.Drawing.Size(140, 22);
            this.cbx_byday_printdate.Text = "印刷日を表示";
            //
            // pnl_creditcard_only
            //
            this.pnl_creditcard_only.Controls.Add(this.Label8);
            this.pnl_creditcard_only.Location = new System.Drawing.Point(12, 42);
            this.pnl_creditcard_only.Name = "pnl_creditcard_only";
            this.pnl_creditcard_only.Size = new System.Drawing.Size(200, 30);
            //
            // lbl_msg_byday
            //
            this.lbl_msg_byday.Location = new System.Drawing.Point(220, 42);
            this.lbl_msg_byday.Name = "lbl_msg_byday";
            this.lbl_msg_byday.Size = new System.Drawing.Size(100, 20);
            this.lbl_msg_byday.Text = "";
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(12, 12);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(100, 20);
            this.Label8.Text = "";
            //
            // pnl_bymonth
            //
            this.pnl_bymonth.Controls.Add(this.lbl_msg_bymonth);
            this.pnl_bymonth.Controls.Add(this.cbx_bymonth_byattending);
            this.pnl_bymonth.Controls.Add(this.cbx_bymonth_printdate);
            this.pnl_bymonth.Controls.Add(this.pnl_bymonth_attending);
            this.pnl_bymonth.Location = new System.Drawing.Point(12, 12);
            this.pnl_bymonth.Name = "pnl_bymonth";
            this.pnl_bymonth.Size = new System.Drawing.Size(500, 110);
            //
            // lbl_msg_bymonth
            //
            this.lbl_msg_bymonth.Location = new System.Drawing.Point(12, 12);
            this.lbl_msg_bymonth.Name = "lbl_msg_bymonth";
            this.lbl_msg_bymonth.Size = new System.Drawing.Size(100, 20);
            this.lbl_msg_bymonth.Text = "";
            //
            // cbx_bymonth_byattending
            //
            this.cbx_bymonth_byattending.Location = new System.Drawing.Point(120, 12);
            this.cbx_bymonth_byattending.Name = "cbx_bymonth_byattending";
            this.cbx_bymonth_byattending.Size = new System.Drawing.Size(140, 22);
            this.cbx_bymonth_byattending.Text = "担当者別";
            //
            // cbx_bymonth_printdate
            //
            this.cbx_bymonth_printdate.Location = new System.Drawing.Point(268, 12);
            this.cbx_bymonth_printdate.Name = "cbx_bymonth_printdate";
            this.cbx_bymonth_printdate.Size = new System.Drawing.Size(140, 22);
            this.cbx_bymonth_printdate.Text = "印刷日を表示";
            //
            // pnl_bymonth_attending
            //
            this.pnl_bymonth_attending.Controls.Add(this.cbbx_attending);
            this.pnl_bymonth_attending.Location = new System.Drawing.Point(12, 42);
            this.pnl_bymonth_attending.Name = "pnl_bymonth_attending";
            this.pnl_bymonth_attending.Size = new System.Drawing.Size(200, 30);
            //
            // cbbx_attending
            //
            this.cbbx_attending.Location = new System.Drawing.Point(12, 12);
            this.cbbx_attending.Name = "cbbx_attending";
            this.cbbx_attending.Size = new System.Drawing.Size(160, 23);
            //
            // pnl_byyear
            //
            this.pnl_byyear.Controls.Add(this.cbx_byyear_printdate);
            this.pnl_byyear.Controls.Add(this.lbl_msg_byyear);
            this.pnl_byyear.Location = new System.Drawing.Point(12, 12);
            this.pnl_byyear.Name = "pnl_byyear";
            this.pnl_byyear.Size = new System.Drawing.Size(500, 110);
            //
            // cbx_byyear_printdate
            //
            this.cbx_byyear_printdate.Location = new System.Drawing.Point(12, 12);
            this.cbx_byyear_printdate.Name = "cbx_byyear_printdate";
            this.cbx_byyear_printdate.Size = new System.Drawing.Size(140, 22);
            this.cbx_byyear_printdate.Text = "印刷日を表示";
            //
            // lbl_msg_byyear
            //
            this.lbl_msg_byyear.Location = new System.Drawing.Point(160, 12);
            this.lbl_msg_byyear.Name = "lbl_msg_byyear";
            this.lbl_msg_byyear.Size = new System.Drawing.Size(100, 20);
            this.lbl_msg_byyear.Text = "";
            //
            // pnl_unpaid
            //
            this.pnl_unpaid.Controls.Add(this.cbx_unpaid_printdate);
            this.pnl_unpaid.Controls.Add(this.Label1);
            this.pnl_unpaid.Controls.Add(this.cbx_unpaid_contain_excl_del);
            this.pnl_unpaid.Location = new System.Drawing.Point(12, 12);
            this.pnl_unpaid.Name = "pnl_unpaid";
            this.pnl_unpaid.Size = new System.Drawing.Size(500, 110);
            //
            // cbx_unpaid_printdate
            //
            this.cbx_unpaid_printdate.Location = new System.Drawing.Point(12, 12);
            this.cbx_unpaid_printdate.Name = "cbx_unpaid_printdate";
            this.cbx_unpaid_printdate.Size = new System.Drawing.Size(140, 22);
            this.cbx_unpaid_printdate.Text = "印刷日を表示";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(160, 12);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "";
            //
            // cbx_unpaid_contain_excl_del
            //
            this.cbx_unpaid_contain_excl_del.Location = new System.Drawing.Point(268, 12);
            this.cbx_unpaid_contain_excl_del.Name = "cbx_unpaid_contain_excl_del";
            this.cbx_unpaid_contain_excl_del.Size = new System.Drawing.Size(140, 22);
            this.cbx_unpaid_contain_excl_del.Text = "除外・削除分を含む";
            //
            // pnl_nk
            //
            this.pnl_nk.Controls.Add(this.gbx_rep_nk);
            this.pnl_nk.Controls.Add(this.cbx_comment_nk);
            this.pnl_nk.Location = new System.Drawing.Point(12, 12);
            this.pnl_nk.Name = "pnl_nk";
            this.pnl_nk.Size = new System.Drawing.Size(500, 110);
            //
            // gbx_rep_nk
            //
            this.gbx_rep_nk.Controls.Add(this.rbtn_attending_nk);
            this.gbx_rep_nk.Controls.Add(this.rbtn_director_nk);
            this.gbx_rep_nk.Controls.Add(this.cbbx_repname_nk);
            this.gbx_rep_nk.Location = new System.Drawing.Point(12, 12);
            this.gbx_rep_nk.Name = "gbx_rep_nk";
            this.gbx_rep_nk.Size = new System.Drawing.Size(300, 90);
            this.gbx_rep_nk.Text = "代表者";
            //
            // cbx_comment_nk
            //
            this.cbx_comment_nk.Location = new System.Drawing.Point(320, 12);
            this.cbx_comment_nk.Name = "cbx_comment_nk";
            this.cbx_comment_nk.Size = new System.Drawing.Size(140, 22);
            this.cbx_comment_nk.Text = "コメント";
            //
            // rbtn_attending_nk
            //
            this.rbtn_attending_nk.Location = new System.Drawing.Point(12, 12);
            this.rbtn_attending_nk.Name = "rbtn_attending_nk";
            this.rbtn_attending_nk.Size = new System.Drawing.Size(140, 22);
            this.rbtn_attending_nk.Text = "担当医";
            //
            // rbtn_director_nk
            //
            this.rbtn_director_nk.Location = new System.Drawing.Point(12, 42);
            this.rbtn_director_nk.Name = "rbtn_director_nk";
            this.rbtn_director_nk.Size = new System.Drawing.Size(140, 22);
            this.rbtn_director_nk.Text = "院長";
            //
            // cbbx_repname_nk
            //
            this.cbbx_repname_nk.Location = new System.Drawing.Point(12, 72);
            this.cbbx_repname_nk.Name = "cbbx_repname_nk";
            this.cbbx_repname_nk.Size = new System.Drawing.Size(160, 23);
            //
            // pnl_deposit
            //
            this.pnl_deposit.Controls.Add(this.cbx_deposit_contain_excl_del);
            this.pnl_deposit.Controls.Add(this.cbx_deposit_printdate);
            this.pnl_deposit.Controls.Add(this.Label2);
            this.pnl_deposit.Location = new System.Drawing.Point(12, 12);
            this.pnl_deposit.Name = "pnl_deposit";
            this.pnl_deposit.Size = new System.Drawing.Size(500, 110);
            //
            // cbx_deposit_contain_excl_del
            //
            this.cbx_deposit_contain_excl_del.Location = new System.Drawing.Point(12, 12);
            this.cbx_deposit_contain_excl_del.Name = "cbx_deposit_contain_excl_del";
            this.cbx_deposit_contain_excl_del.Size = new System.Drawing.Size(140, 22);
            this.cbx_deposit_contain_excl_del.Text = "除外・削除分を含む";
            //
            // cbx_deposit_printdate
            //
            this.cbx_deposit_printdate.Location = new System.Drawing.Point(160, 12);
            this.cbx_deposit_printdate.Name = "cbx_deposit_printdate";
            this.cbx_deposit_printdate.Size = new System.Drawing.Size(140, 22);
            this.cbx_deposit_printdate.Text = "印刷日を表示";
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(308, 12);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // rbtn_lastmonth
            //
            this.rbtn_lastmonth.Location = new System.Drawing.Point(12, 12);
            this.rbtn_lastmonth.Name = "rbtn_lastmonth";
            this.rbtn_lastmonth.Size = new System.Drawing.Size(140, 22);
            this.rbtn_lastmonth.Text = "先月";
            //
            // rbtn_thismonth
            //
            this.rbtn_thismonth.Location = new System.Drawing.Point(160, 12);
            this.rbtn_thismonth.Name = "rbtn_thismonth";
            this.rbtn_thismonth.Size = new System.Drawing.Size(140, 22);
            this.rbtn_thismonth.Text = "今月";
            //
            // lbl_lastmonth_enddate
            //
            this.lbl_lastmonth_enddate.Location = new System.Drawing.Point(308, 12);
            this.lbl_lastmonth_enddate.Name = "lbl_lastmonth_enddate";
            this.lbl_lastmonth_enddate.Size = new System.Drawing.Size(100, 20);
            this.lbl_lastmonth_enddate.Text = "";
            //
            // lbl_lastmonth_begindate
            //
            this.lbl_lastmonth_begindate.Location = new System.Drawing.Point(12, 42);
            this.lbl_lastmonth_begindate.Name = "lbl_lastmonth_begindate";
            this.lbl_lastmonth_begindate.Size = new System.Drawing.Size(100, 20);
            this.lbl_lastmonth_begindate.Text = "";
            //
            // rbtn_range
            //
            this.rbtn_range.Location = new System.Drawing.Point(120, 42);
            this.rbtn_range.Name = "rbtn_range";
            this.rbtn_range.Size = new System.Drawing.Size(140, 22);
            this.rbtn_range.Text = "期間指定";
            //
            // lbl_thismonth_enddate
            //
            this.lbl_thismonth_enddate.Location = new System.Drawing.Point(268, 42);
            this.lbl_thismonth_enddate.Name = "lbl_thismonth_enddate";
            this.lbl_thismonth_enddate.Size = new System.Drawing.Size(100, 20);
            this.lbl_thismonth_enddate.Text = "";
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(376, 42);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "～";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(12, 72);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "～";
            //
            // lbl_thismonth_begindate
            //
            this.lbl_thismonth_begindate.Location = new System.Drawing.Point(120, 72);
            this.lbl_thismonth_begindate.Name = "lbl_thismonth_begindate";
            this.lbl_thismonth_begindate.Size = new System.Drawing.Size(100, 20);
            this.lbl_thismonth_begindate.Text = "";
            //
            // rbtn_dispdata
            //
            this.rbtn_dispdata.Location = new System.Drawing.Point(228, 72);
            this.rbtn_dispdata.Name = "rbtn_dispdata";
            this.rbtn_dispdata.Size = new System.Drawing.Size(140, 22);
            this.rbtn_dispdata.Text = "表示中のデータ";
            //
            // pnl_range
            //
            this.pnl_range.Controls.Add(this.tbx_enddate);
            this.pnl_range.Controls.Add(this.tbx_begindate);
            this.pnl_range.Controls.Add(this.Label7);
            this.pnl_range.Controls.Add(this.btn_range_begindate);
            this.pnl_range.Controls.Add(this.btn_range_enddate);
            this.pnl_range.Location = new System.Drawing.Point(12, 102);
            this.pnl_range.Name = "pnl_range";
            this.pnl_range.Size = new System.Drawing.Size(480, 36);
            //
            // lbl_info_range
            //
            this.lbl_info_range.Location = new System.Drawing.Point(12, 146);
            this.lbl_info_range.Name = "lbl_info_range";
            this.lbl_info_range.Size = new System.Drawing.Size(100, 20);
            this.lbl_info_range.Text = "期間を正しく入力してください";
            //
            // tbx_enddate
            //
            this.tbx_enddate.Location = new System.Drawing.Point(12, 12);
            this.tbx_enddate.Name = "tbx_enddate";
            this.tbx_enddate.Size = new System.Drawing.Size(100, 23);
            //
            // tbx_begindate
            //
            this.tbx_begindate.Location = new System.Drawing.Point(120, 12);
            this.tbx_begindate.Name = "tbx_begindate";
            this.tbx_begindate.Size = new System.Drawing.Size(100, 23);
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(228, 12);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(100, 20);
            this.Label7.Text = "～";
            //
            // btn_range_begindate
            //
            this.btn_range_begindate.Location = new System.Drawing.Point(336, 12);
            this.btn_range_begindate.Name = "btn_range_begindate";
            this.btn_range_begindate.Size = new System.Drawing.Size(30, 23);
            this.btn_range_begindate.Text = "...";
            //
            // btn_range_enddate
            //
            this.btn_range_enddate.Location = new System.Drawing.Point(374, 12);
            this.btn_range_enddate.Name = "btn_range_enddate";
            this.btn_range_enddate.Size = new System.Drawing.Size(30, 23);
            this.btn_range_enddate.Text = "...";
            //
            // btn_preview
            //
            this.btn_preview.Location = new System.Drawing.Point(12, 12);
            this.btn_preview.Name = "btn_preview";
            this.btn_preview.Size = new System.Drawing.Size(100, 30);
            this.btn_preview.Text = "プレビュー";
            //
            // btn_print
            //
            this.btn_print.Location = new System.Drawing.Point(12, 50);
            this.btn_print.Name = "btn_print";
            this.btn_print.Size = new System.Drawing.Size(100, 30);
            this.btn_print.Text = "印刷";
            //
            // gbx_msg
            //
            this.gbx_msg.Controls.Add(this.lbl_msg);
            this.gbx_msg.Location = new System.Drawing.Point(12, 12);
            this.gbx_msg.Name = "gbx_msg";
            this.gbx_msg.Size = new System.Drawing.Size(190, 60);
            this.gbx_msg.Text = "";
            //
            // gbx_prt_setting
            //
            this.gbx_prt_setting.Controls.Add(this.lbl_land);
            this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
            this.gbx_prt_setting.Controls.Add(this.lbl_paper_name);
            this.gbx_prt_setting.Controls.Add(this.lbl_prt_name);
            this.gbx_prt_setting.Controls.Add(this.Label13);
            this.gbx_prt_setting.Controls.Add(this.Label14);
            this.gbx_prt_setting.Controls.Add(this.Label15);
            this.gbx_prt_setting.Controls.Add(this.lbl_msg_prtset_load);
            this.gbx_prt_setting.Location = new System.Drawing.Point(12, 80);
            this.gbx_prt_setting.Name = "gbx_prt_setting";
            this.gbx_prt_setting.Size = new System.Drawing.Size(300, 140);
            this.gbx_prt_setting.Text = "プリンタ設定";
            //
            // lbl_msg
            //
            this.lbl_msg.Location = new System.Drawing.Point(12, 12);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(170, 20);
            this.lbl_msg.Text = "";
            //
            // lbl_land
            //
            this.lbl_land.Location = new System.Drawing.Point(12, 12);
            this.lbl_land.Name = "lbl_land";
            this.lbl_land.Size = new System.Drawing.Size(180, 20);
            this.lbl_land.Text = "";
            //
            // btn_prt_setting
            //
            this.btn_prt_setting.Location = new System.Drawing.Point(12, 40);
            this.btn_prt_setting.Name = "btn_prt_setting";
            this.btn_prt_setting.Size = new System.Drawing.Size(100, 30);
            this.btn_prt_setting.Text = "プリンタ設定";
            //
            // lbl_paper_name
            //
            this.lbl_paper_name.Location = new System.Drawing.Point(12, 78);
            this.lbl_paper_name.Name = "lbl_paper_name";
            this.lbl_paper_name.Size = new System.Drawing.Size(180, 20);
            this.lbl_paper_name.Text = "";
            //
            // lbl_prt_name
            //
            this.lbl_prt_name.Location = new System.Drawing.Point(12, 106);
            this.lbl_prt_name.Name = "lbl_prt_name";
            this.lbl_prt_name.Size = new System.Drawing.Size(180, 20);
            this.lbl_prt_name.Text = "";
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(200, 106);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(80, 20);
            this.Label13.Text = "プリンタ";
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(12, 134);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(80, 20);
            this.Label14.Text = "用紙";
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(100, 134);
            this.Label15.Name = "Label15";
            this.Label15.Size = new System.Drawing.Size(80, 20);
            this.Label15.Text = "印刷方向";
            //
            // lbl_msg_prtset_load
            //
            this.lbl_msg_prtset_load.Location = new System.Drawing.Point(188, 134);
            this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
            this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
            this.lbl_msg_prtset_load.Text = "読込中...";
            //
            // DialogPrintSettingSpreadSheet
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(560, 560);
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.TabControl1);
            this.Controls.Add(this.gbx_byday);
            this.Controls.Add(this.pnl_btns);
            this.Controls.Add(this.pnl_print);
            this.Name = "DialogPrintSettingSpreadSheet";
            this.Text = "印刷設定";
            this.Panel2.ResumeLayout(false);
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.gbx_byday.ResumeLayout(false);
            this.TabPage2.ResumeLayout(false);
            this.TabPage5.ResumeLayout(false);
            this.pnl_nk.ResumeLayout(false);
            this.gbx_rep_nk.ResumeLayout(false);
            this.pnl_byday.ResumeLayout(false);
            this.pnl_range.ResumeLayout(false);
            this.pnl_creditcard_only.ResumeLayout(false);
            this.pnl_bymonth.ResumeLayout(false);
            this.pnl_bymonth_attending.ResumeLayout(false);
            this.TabPage3.ResumeLayout(false);
            this.pnl_byyear.ResumeLayout(false);
            this.TabPage4.ResumeLayout(false);
            this.pnl_unpaid.ResumeLayout(false);
            this.pnl_btns.ResumeLayout(false);
            this.pnl_print.ResumeLayout(false);
            this.gbx_msg.ResumeLayout(false);
            this.gbx_prt_setting.ResumeLayout(false);
            this.TabPage6.ResumeLayout(false);
            this.pnl_deposit.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
