/*
 * Runs the CSV output dialog. It shows the target file name and whichever option panels the
 * _is_dispdate, _is_by_subcategory and _is_by_category flags select. The radio buttons enable the
 * range group or their labels. The date boxes accept only digits, '/' and backspace, and Enter
 * moves focus. On leaving a date box, a date is rewritten as yyyy/MM/dd through
 * w.EtcFunction.CheckDate, and a bad entry restores the text saved by the Enter handler. OK checks
 * the range and reports the choice through is_assign_range and is_executed.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The CSV output dialog's handlers (the mode's options, the date range) and its controls (InitializeComponent).
    public partial class DialogCsvOutput
    {
        // The options of the chosen mode are shown: display date and range, by subcategory, or by category.
        private void DialogCsvOutput_Load(object sender, EventArgs e)
        {
            pbx_icon.Image = SystemIcons.Question.ToBitmap();
            lbl_msg.Text = System.IO.Path.GetFileName(_filename);
            // Each panel follows its own flag, so more than one panel can be visible at once.
            pnl_byday.Visible = _is_dispdate;
            pnl_bymonth.Visible = _is_by_subcategory;
            pnl_bymonth_bycategory.Visible = _is_by_category;
            rbtn_current_data.Checked = true;
            rbtn_bymonth_cur_data.Checked = true;
            rbtn_bymonth_subcate_no.Checked = true;
            tbx_begindate.Text = _dispdate;
            tbx_enddate.Text = _dispdate;
            // The range group starts disabled with both boxes set to _dispdate, and it is enabled
            // only while the assign-range radio is checked.
            gbx_assign_range.Enabled = false;
            lbl_info_range.Visible = false;
            // Special mode forces a typed range: assign-range is checked and current-data is
            // disabled, so the user cannot switch back.
            if (_is_special_mode)
            {
                rbtn_assign_range.Checked = true;
                rbtn_current_data.Enabled = false;
            }
        }

        private void DialogCsvOutput_Shown(object sender, EventArgs e)
        {
            btn_ok.Focus();
        }

        private void rbtn_current_data_CheckedChanged(object sender, EventArgs e)
        {
            // Both radios of the pair run the same check, because CheckedChanged fires on the one
            // turned off as well as on the one turned on.
            gbx_assign_range.Enabled = rbtn_assign_range.Checked;
        }

        private void rbtn_assign_range_CheckedChanged(object sender, EventArgs e)
        {
            gbx_assign_range.Enabled = rbtn_assign_range.Checked;
        }

        private void rbtn_bymonth_subcategory_name_CheckedChanged(object sender, EventArgs e)
        {
            lbl_bymonth_subcategory_name.Enabled = rbtn_bymonth_subcategory_name.Checked;
        }

        private void rbtn_bymonth_cur_data_CheckedChanged(object sender, EventArgs e)
        {
            lbl_bymonth_subcategory_name.Enabled = rbtn_bymonth_subcategory_name.Checked;
        }

        private void rbtn_bymonth_subcate_no_CheckedChanged(object sender, EventArgs e)
        {
            // Each label follows its own radio, so exactly one of the two is enabled once either
            // radio is checked.
            lbl_bymonth_subcate_no.Enabled = rbtn_bymonth_subcate_no.Checked;
            lbl_bymonth_subcate_name.Enabled = rbtn_bymonth_subcate_name.Checked;
        }

        private void rbtn_bymonth_subcate_name_CheckedChanged(object sender, EventArgs e)
        {
            lbl_bymonth_subcate_no.Enabled = rbtn_bymonth_subcate_no.Checked;
            lbl_bymonth_subcate_name.Enabled = rbtn_bymonth_subcate_name.Checked;
        }

        private void tbx_begindate_TextChanged(object sender, EventArgs e)
        {
            // Any edit hides the range error that OK showed.
            lbl_info_range.Visible = false;
        }

        private void tbx_enddate_TextChanged(object sender, EventArgs e)
        {
            lbl_info_range.Visible = false;
        }

        private void tbx_begindate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(e);
        }

        private void tbx_enddate_KeyPress(object sender, KeyPressEventArgs e)
        {
            date_key_press(e);
        }

        private void tbx_begindate_Enter(object sender, EventArgs e)
        {
            // One _enter_text field serves both boxes, which works because only one box has focus
            // at a time.
            _enter_text = ((TextBox)sender).Text;
        }

        private void tbx_enddate_Enter(object sender, EventArgs e)
        {
            _enter_text = ((TextBox)sender).Text;
        }

        private void tbx_begindate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        private void tbx_enddate_Leave(object sender, EventArgs e)
        {
            date_leave((TextBox)sender);
        }

        private void btn_begindate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_begindate;
            new FormCalendar(btn_begindate.PointToScreen(new Point(0, btn_begindate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_enddate_Click(object sender, EventArgs e)
        {
            TextBox tbx = tbx_enddate;
            new FormCalendar(btn_enddate.PointToScreen(new Point(0, btn_enddate.Height)), ref tbx).ShowDialog(this);
        }

        private void btn_today_Click(object sender, EventArgs e)
        {
            tbx_begindate.Text = DateAndTime.Today.ToString("yyyy/MM/dd");
            tbx_enddate.Text = tbx_begindate.Text;
        }

        private void btn_thismonth_Click(object sender, EventArgs e)
        {
            // The end date is the first of the month plus one month minus one day. For a 30-day
            // month, day 1 becomes day 1 of the next month, and minus one day gives day 30.
            DateTime first = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, 1);
            tbx_begindate.Text = first.ToString("yyyy/MM/dd");
            tbx_enddate.Text = first.AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd");
        }

        /// <summary>
        /// A typed range must be two dates in order; the choice is handed back through is_assign_range and is_executed.
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // The range counts only while the by-day panel is visible. In the other modes the
            // radio state is ignored.
            is_assign_range = rbtn_assign_range.Checked && pnl_byday.Visible;
            if (is_assign_range)
            {
                // Equal dates pass as a one-day range. A non-date or a begin date after the end
                // date keeps the dialog open.
                if (!Information.IsDate(tbx_begindate.Text) || !Information.IsDate(tbx_enddate.Text) || Conversions.ToDate(tbx_begindate.Text) > Conversions.ToDate(tbx_enddate.Text))
                {
                    lbl_info_range.Visible = true;
                    tbx_begindate.Focus();
                    return;
                }
            }
            // is_executed is set only when OK is accepted, so cancelling leaves it unchanged.
            is_executed = true;
            DialogResult = DialogResult.OK;
            Close();
        }

        private void date_key_press(KeyPressEventArgs e)
        {
            // Focus moves forward to the next tab stop, including nested controls, and wraps after
            // the last one.
            if (e.KeyChar == (char)Keys.Enter)
            {
                SelectNextControl(ActiveControl, true, true, true, true);
                e.Handled = true;
                return;
            }
            // Every other character is swallowed at the keyboard.
            e.Handled = !char.IsDigit(e.KeyChar) && e.KeyChar != '/' && e.KeyChar != '\b';
        }

        private void date_leave(TextBox tbx)
        {
            string err = "";
            // An empty box is allowed here. OK rejects it only when a range is required.
            if (tbx.Text == "")
            {
                return;
            }
            if (global::w.EtcFunction.CheckDate(tbx.Text, ref err))
            {
                tbx.Text = Conversions.ToDate(tbx.Text).ToString("yyyy/MM/dd");
            }
            else
            {
                MessageBox.Show(err, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                // The text saved on entering is put back and focus returns, so the user stays on
                // the bad box.
                tbx.Text = _enter_text;
                tbx.Focus();
            }
        }

        /// <summary>
        /// pnl_byday holds the two range radios and gbx_assign_range, which holds both date boxes
        /// and their buttons, so disabling the group disables all of them. Panel1 holds OK and
        /// cancel.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.rbtn_current_data = new System.Windows.Forms.RadioButton();
            this.rbtn_assign_range = new System.Windows.Forms.RadioButton();
            this.gbx_assign_range = new System.Windows.Forms.GroupBox();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.tbx_begindate = new System.Windows.Forms.TextBox();
            this.btn_thismonth = new System.Windows.Forms.Button();
            this.btn_today = new System.Windows.Forms.Button();
            this.Label1 = new System.Windows.Forms.Label();
            this.pnl_byday = new System.Windows.Forms.Panel();
            this.pbx_icon = new System.Windows.Forms.PictureBox();
            this.btn_enddate = new System.Windows.Forms.Button();
            this.btn_begindate = new System.Windows.Forms.Button();
            this.lbl_info_range = new System.Windows.Forms.Label();
            this.pnl_bymonth = new System.Windows.Forms.Panel();
            this.lbl_bymonth_subcategory_name = new System.Windows.Forms.Label();
            this.rbtn_bymonth_subcategory_name = new System.Windows.Forms.RadioButton();
            this.rbtn_bymonth_cur_data = new System.Windows.Forms.RadioButton();
            this.pnl_bymonth_bycategory = new System.Windows.Forms.Panel();
            this.rbtn_bymonth_subcate_no = new System.Windows.Forms.RadioButton();
            this.rbtn_bymonth_subcate_name = new System.Windows.Forms.RadioButton();
            this.lbl_bymonth_subcate_no = new System.Windows.Forms.Label();
            this.lbl_bymonth_subcate_name = new System.Windows.Forms.Label();
            this.lbl_byday_worn_excel = new System.Windows.Forms.Label();
            this.Panel1.SuspendLayout();
            this.pnl_byday.SuspendLayout();
            this.gbx_assign_range.SuspendLayout();
            this.pnl_bymonth.SuspendLayout();
            this.pnl_bymonth_bycategory.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.btn_cancel);
            this.Panel1.Controls.Add(this.btn_ok);
            this.Panel1.Location = new System.Drawing.Point(12, 12);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(220, 40);
            //
            // lbl_msg
            //
            this.lbl_msg.Location = new System.Drawing.Point(12, 60);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(360, 40);
            this.lbl_msg.Text = "";
            //
            // pnl_byday
            //
            this.pnl_byday.Controls.Add(this.rbtn_current_data);
            this.pnl_byday.Controls.Add(this.rbtn_assign_range);
            this.pnl_byday.Controls.Add(this.gbx_assign_range);
            this.pnl_byday.Controls.Add(this.lbl_byday_worn_excel);
            this.pnl_byday.Location = new System.Drawing.Point(12, 108);
            this.pnl_byday.Name = "pnl_byday";
            this.pnl_byday.Size = new System.Drawing.Size(440, 150);
            //
            // pbx_icon
            //
            this.pbx_icon.Location = new System.Drawing.Point(12, 266);
            this.pbx_icon.Name = "pbx_icon";
            this.pbx_icon.Size = new System.Drawing.Size(50, 50);
            //
            // pnl_bymonth
            //
            this.pnl_bymonth.Controls.Add(this.lbl_bymonth_subcategory_name);
            this.pnl_bymonth.Controls.Add(this.rbtn_bymonth_subcategory_name);
            this.pnl_bymonth.Controls.Add(this.rbtn_bymonth_cur_data);
            this.pnl_bymonth.Location = new System.Drawing.Point(12, 324);
            this.pnl_bymonth.Name = "pnl_bymonth";
            this.pnl_bymonth.Size = new System.Drawing.Size(440, 60);
            //
            // pnl_bymonth_bycategory
            //
            this.pnl_bymonth_bycategory.Controls.Add(this.rbtn_bymonth_subcate_no);
            this.pnl_bymonth_bycategory.Controls.Add(this.rbtn_bymonth_subcate_name);
            this.pnl_bymonth_bycategory.Controls.Add(this.lbl_bymonth_subcate_no);
            this.pnl_bymonth_bycategory.Controls.Add(this.lbl_bymonth_subcate_name);
            this.pnl_bymonth_bycategory.Location = new System.Drawing.Point(12, 392);
            this.pnl_bymonth_bycategory.Name = "pnl_bymonth_bycategory";
            this.pnl_bymonth_bycategory.Size = new System.Drawing.Size(440, 60);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(12, 12);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(12, 50);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(100, 30);
            this.btn_ok.Text = "OK";
            //
            // rbtn_current_data
            //
            this.rbtn_current_data.Location = new System.Drawing.Point(12, 12);
            this.rbtn_current_data.Name = "rbtn_current_data";
            this.rbtn_current_data.Size = new System.Drawing.Size(140, 22);
            this.rbtn_current_data.Text = "表示中のデータ";
            //
            // rbtn_assign_range
            //
            this.rbtn_assign_range.Location = new System.Drawing.Point(160, 12);
            this.rbtn_assign_range.Name = "rbtn_assign_range";
            this.rbtn_assign_range.Size = new System.Drawing.Size(140, 22);
            this.rbtn_assign_range.Text = "期間指定";
            //
            // gbx_assign_range
            //
            this.gbx_assign_range.Controls.Add(this.tbx_enddate);
            this.gbx_assign_range.Controls.Add(this.tbx_begindate);
            this.gbx_assign_range.Controls.Add(this.btn_thismonth);
            this.gbx_assign_range.Controls.Add(this.btn_today);
            this.gbx_assign_range.Controls.Add(this.Label1);
            this.gbx_assign_range.Controls.Add(this.btn_enddate);
            this.gbx_assign_range.Controls.Add(this.btn_begindate);
            this.gbx_assign_range.Controls.Add(this.lbl_info_range);
            this.gbx_assign_range.Location = new System.Drawing.Point(12, 42);
            this.gbx_assign_range.Name = "gbx_assign_range";
            this.gbx_assign_range.Size = new System.Drawing.Size(420, 90);
            this.gbx_assign_range.Text = "期間";
            //
            // lbl_byday_worn_excel
            //
            this.lbl_byday_worn_excel.Location = new System.Drawing.Point(12, 140);
            this.lbl_byday_worn_excel.Name = "lbl_byday_worn_excel";
            this.lbl_byday_worn_excel.Size = new System.Drawing.Size(400, 20);
            this.lbl_byday_worn_excel.Text = "";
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
            // btn_thismonth
            //
            this.btn_thismonth.Location = new System.Drawing.Point(228, 12);
            this.btn_thismonth.Name = "btn_thismonth";
            this.btn_thismonth.Size = new System.Drawing.Size(100, 30);
            this.btn_thismonth.Text = "今月";
            //
            // btn_today
            //
            this.btn_today.Location = new System.Drawing.Point(12, 50);
            this.btn_today.Name = "btn_today";
            this.btn_today.Size = new System.Drawing.Size(100, 30);
            this.btn_today.Text = "今日";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(120, 50);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(20, 20);
            this.Label1.Text = "～";
            //
            // btn_enddate
            //
            this.btn_enddate.Location = new System.Drawing.Point(148, 50);
            this.btn_enddate.Name = "btn_enddate";
            this.btn_enddate.Size = new System.Drawing.Size(30, 23);
            this.btn_enddate.Text = "...";
            //
            // btn_begindate
            //
            this.btn_begindate.Location = new System.Drawing.Point(186, 50);
            this.btn_begindate.Name = "btn_begindate";
            this.btn_begindate.Size = new System.Drawing.Size(30, 23);
            this.btn_begindate.Text = "...";
            //
            // lbl_info_range
            //
            this.lbl_info_range.Location = new System.Drawing.Point(12, 88);
            this.lbl_info_range.Name = "lbl_info_range";
            this.lbl_info_range.Size = new System.Drawing.Size(380, 20);
            this.lbl_info_range.Text = "";
            //
            // lbl_bymonth_subcategory_name
            //
            this.lbl_bymonth_subcategory_name.Location = new System.Drawing.Point(12, 12);
            this.lbl_bymonth_subcategory_name.Name = "lbl_bymonth_subcategory_name";
            this.lbl_bymonth_subcategory_name.Size = new System.Drawing.Size(100, 20);
            this.lbl_bymonth_subcategory_name.Text = "";
            //
            // rbtn_bymonth_subcategory_name
            //
            this.rbtn_bymonth_subcategory_name.Location = new System.Drawing.Point(120, 12);
            this.rbtn_bymonth_subcategory_name.Name = "rbtn_bymonth_subcategory_name";
            this.rbtn_bymonth_subcategory_name.Size = new System.Drawing.Size(140, 22);
            this.rbtn_bymonth_subcategory_name.Text = "小分類名";
            //
            // rbtn_bymonth_cur_data
            //
            this.rbtn_bymonth_cur_data.Location = new System.Drawing.Point(268, 12);
            this.rbtn_bymonth_cur_data.Name = "rbtn_bymonth_cur_data";
            this.rbtn_bymonth_cur_data.Size = new System.Drawing.Size(140, 22);
            this.rbtn_bymonth_cur_data.Text = "表示中のデータ";
            //
            // rbtn_bymonth_subcate_no
            //
            this.rbtn_bymonth_subcate_no.Location = new System.Drawing.Point(12, 12);
            this.rbtn_bymonth_subcate_no.Name = "rbtn_bymonth_subcate_no";
            this.rbtn_bymonth_subcate_no.Size = new System.Drawing.Size(140, 22);
            this.rbtn_bymonth_subcate_no.Text = "小分類番号";
            //
            // rbtn_bymonth_subcate_name
            //
            this.rbtn_bymonth_subcate_name.Location = new System.Drawing.Point(160, 12);
            this.rbtn_bymonth_subcate_name.Name = "rbtn_bymonth_subcate_name";
            this.rbtn_bymonth_subcate_name.Size = new System.Drawing.Size(140, 22);
            this.rbtn_bymonth_subcate_name.Text = "小分類名";
            //
            // lbl_bymonth_subcate_no
            //
            this.lbl_bymonth_subcate_no.Location = new System.Drawing.Point(308, 12);
            this.lbl_bymonth_subcate_no.Name = "lbl_bymonth_subcate_no";
            this.lbl_bymonth_subcate_no.Size = new System.Drawing.Size(100, 20);
            this.lbl_bymonth_subcate_no.Text = "";
            //
            // lbl_bymonth_subcate_name
            //
            this.lbl_bymonth_subcate_name.Location = new System.Drawing.Point(12, 42);
            this.lbl_bymonth_subcate_name.Name = "lbl_bymonth_subcate_name";
            this.lbl_bymonth_subcate_name.Size = new System.Drawing.Size(100, 20);
            this.lbl_bymonth_subcate_name.Text = "";
            //
            // DialogCsvOutput
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(460, 330);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.lbl_msg);
            this.Controls.Add(this.pnl_byday);
            this.Controls.Add(this.pbx_icon);
            this.Controls.Add(this.pnl_bymonth);
            this.Controls.Add(this.pnl_bymonth_bycategory);
            this.Name = "DialogCsvOutput";
            this.Text = "CSV出力";
            this.Panel1.ResumeLayout(false);
            this.pnl_byday.ResumeLayout(false);
            this.gbx_assign_range.ResumeLayout(false);
            this.pnl_bymonth.ResumeLayout(false);
            this.pnl_bymonth_bycategory.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
