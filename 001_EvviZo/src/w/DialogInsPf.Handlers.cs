/*
 * Event handlers for a dialog that gathers outpatient, inpatient, discharge and surgery dates for
 * one insurance record (ds_ins) and obtains an approval number for it. Load copies ds_ins into the
 * controls unless data_mem is set. OK runs the two checks in order, copies the screen back into
 * ds_ins with store_input, and only then hands over to confirm_and_request_approval.
 * request_approval disables the form, hooks on_idle_check_web to Application.Idle and runs an
 * external connect tool. show_web_data and show_web_error write the reply into ds_ins, then
 * refresh_display and update_web_display redraw from ds_ins.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    internal partial class DialogInsPf
    {
        // 保険の内容と前回の入力を画面に出す
        private void DialogInsPf_Load(object sender, EventArgs e)
        {
            // With data_mem set, only the sales-edit panel is added; nothing is loaded from ds_ins
            // and outpatient is forced on.
            pnl_sales_edit.Visible = data_mem != null;
            if (data_mem == null)
            {
                lbl_insurance_no.Text = ds_ins.ins_no;
                lbl_code.Text = ds_ins.code;
                lbl_insurance_corp_plan.Text = ds_ins.ins_corpname + " " + ds_ins.ins_planname;
                // An empty stored outpatient date falls back to initial_date_text1, so the box
                // never opens blank.
                tbx_outpatient_date.Text = Operators.CompareString(ds_ins.outpatient_date, "", false) != 0 ? ds_ins.outpatient_date : initial_date_text1;
                tbx_inpatient_date.Text = ds_ins.inpatient_date;
                tbx_discharge_date.Text = ds_ins.discharge_date;
                tbx_op_date.Text = ds_ins.op_date;
                // Exactly one radio ends up checked: inpatient when inpatient_count > 0,
                // outpatient otherwise.
                rbtn_inpatient.Checked = ds_ins.inpatient_count > 0;
                rbtn_outpatient.Checked = !rbtn_inpatient.Checked;
                cbx_op.Checked = ds_ins.op_count > 0;
                tbx_approval_no.Text = ds_ins.approval_no;
            }
            else
            {
                rbtn_outpatient.Checked = true;
            }
            // Calling both handlers directly sets the enabled state of the date boxes even when
            // setting Checked above did not change its value and so raised no event.
            rbtn_outpatient_CheckedChanged(sender, e);
            cbx_op_CheckedChanged(sender, e);
            lbl_msg_err.Text = "";
            pnl_web_msg.Visible = false;
            update_web_display();
        }

        private void DialogInsPf_Shown(object sender, EventArgs e)
        {
            // Focus starts on btn_dummy rather than on a date or approval box.
            btn_dummy.Focus();
        }

        // 「OK」: 入力を確かめ、承認番号を取得する
        private void btn_ok_Click(object sender, EventArgs e)
        {
            string err_msg = "";
            // On failure it returns before store_input, so ds_ins keeps its earlier values.
            if (!validate_input(ref err_msg))
            {
                lbl_msg_err.Text = err_msg;
                return;
            }
            // ds_ins must hold the new dates before the approval request reads it.
            store_input();
            confirm_and_request_approval();
        }

        private void btn_get_approval_no_Click(object sender, EventArgs e)
        {
            // The approval button takes exactly the same validate-store-request path as OK.
            btn_ok_Click(sender, e);
        }

        // 画面の入力を保険データに移す
        private void store_input()
        {
            // Fields for kinds not selected are cleared and counts are 0 or 1. For example,
            // inpatient with surgery gives outpatient_date "", outpatient_count 0, inpatient_count
            // 1, op_count 1.
            ds_ins.outpatient_date = rbtn_outpatient.Checked ? tbx_outpatient_date.Text : "";
            ds_ins.inpatient_date = rbtn_inpatient.Checked ? tbx_inpatient_date.Text : "";
            ds_ins.discharge_date = rbtn_inpatient.Checked ? tbx_discharge_date.Text : "";
            ds_ins.op_date = cbx_op.Checked ? tbx_op_date.Text : "";
            ds_ins.outpatient_count = rbtn_outpatient.Checked ? 1 : 0;
            ds_ins.inpatient_count = rbtn_inpatient.Checked ? 1 : 0;
            ds_ins.op_count = cbx_op.Checked ? 1 : 0;
            ds_ins.approval_no = tbx_approval_no.Text;
        }

        private void btn_outpatient_date_Click(object sender, EventArgs e)
        {
            show_calendar(tbx_outpatient_date);
        }

        private void btn_inpatient_date_Click(object sender, EventArgs e)
        {
            show_calendar(tbx_inpatient_date);
        }

        private void btn_discharge_date_Click(object sender, EventArgs e)
        {
            show_calendar(tbx_discharge_date);
        }

        private void btn_op_date_Click(object sender, EventArgs e)
        {
            show_calendar(tbx_op_date);
        }

        // 通院/入院の切り替え
        private void rbtn_outpatient_CheckedChanged(object sender, EventArgs e)
        {
            // Both radios route here, so the six date controls always follow the current pair of
            // checked states.
            tbx_outpatient_date.Enabled = rbtn_outpatient.Checked;
            btn_outpatient_date.Enabled = rbtn_outpatient.Checked;
            tbx_inpatient_date.Enabled = rbtn_inpatient.Checked;
            btn_inpatient_date.Enabled = rbtn_inpatient.Checked;
            tbx_discharge_date.Enabled = rbtn_inpatient.Checked;
            btn_discharge_date.Enabled = rbtn_inpatient.Checked;
        }

        private void rbtn_inpatient_CheckedChanged(object sender, EventArgs e)
        {
            rbtn_outpatient_CheckedChanged(sender, e);
        }

        // 手術の有無
        private void cbx_op_CheckedChanged(object sender, EventArgs e)
        {
            tbx_op_date.Enabled = cbx_op.Checked;
            btn_op_date.Enabled = cbx_op.Checked;
        }

        private void tbx_outpatient_date_TextChanged(object sender, EventArgs e)
        {
            lbl_msg_err.Text = "";
            // Re-checks on each keystroke only to refresh the labels; both branches are empty, so
            // the result is otherwise ignored.
            if (!check_common_input())
            {
            }
            else if ((false == check_date_input()))
            {
            }
        }

        // 承認番号が入れば閉じられる
        private void tbx_approval_no_TextChanged(object sender, EventArgs e)
        {
            // The typed number goes straight into ds_ins, even without pressing OK.
            ds_ins.approval_no = tbx_approval_no.Text;
            btn_close.Enabled = Operators.CompareString(tbx_approval_no.Text, "", false) != 0;
        }

        // 通院/入院/手術の日付が入っているか。誤りは lbl_msg_err に出す
        private bool check_common_input()
        {
            string msg = "";
            // Only the first failing check sets a message. For example, inpatient chosen with an
            // invalid inpatient date and surgery left empty shows only the inpatient message. When
            // all checks pass, msg is "" and clears the label.
            if (rbtn_outpatient.Checked && !Information.IsDate(tbx_outpatient_date.Text))
            {
                msg = "通院日を入力してください。";
            }
            else if (rbtn_inpatient.Checked && !Information.IsDate(tbx_inpatient_date.Text))
            {
                msg = "入院日を入力してください。";
            }
            else if (cbx_op.Checked && !Information.IsDate(tbx_op_date.Text))
            {
                msg = "手術日を入力してください。";
            }
            lbl_msg_err.Text = msg;
            return msg.Length == 0;
        }

        // 日付が保険期間の内か、退院日が入院日の後か。注意は各欄の横に出す
        private bool check_date_input()
        {
            bool ok = true;
            // Both boxes are range-checked whichever radio is checked; discharge and surgery dates
            // are not. A result other than -1 or 1 counts as inside and clears the note.
            TextBox[] boxes = { tbx_outpatient_date, tbx_inpatient_date };
            Label[] infos = { lbl_info_outpatient, lbl_info_inpatient };
            for (int i = 0; i < boxes.Length; i++)
            {
                switch (compare_with_ins_period(boxes[i].Text))
                {
                    case -1:
                        infos[i].Text = Conversions.ToString(global::g.kk.awvg());
                        ok = false;
                        break;
                    case 1:
                        infos[i].Text = Conversions.ToString(global::g.kk.awvh());
                        ok = false;
                        break;
                    default:
                        infos[i].Text = "";
                        break;
                }
            }
            // The inpatient box is converted without its own IsDate test. Both callers reach here
            // only after check_common_input passed, which proves it holds a date when inpatient is
            // checked. The comparison is strict, so a same-day discharge passes.
            if (rbtn_inpatient.Checked && Information.IsDate(tbx_discharge_date.Text) && Conversions.ToDate(tbx_discharge_date.Text) < Conversions.ToDate(tbx_inpatient_date.Text))
            {
                lbl_msg_err.Text = "退院日が入院日より前です。";
                ok = false;
            }
            return ok;
        }

        private bool validate_input(ref string err_msg)
        {
            // The && short-circuit skips the date checks when a required date is missing, so
            // lbl_msg_err ends up with a single message.
            bool rtn = check_common_input() && check_date_input();
            // Both checks report through lbl_msg_err, so the caller's message is read back from
            // it.
            err_msg = lbl_msg_err.Text;
            return rtn;
        }

        // 接続ツールで承認番号を照会する。結果は on_idle_check_web が読む
        private void request_approval()
        {
            string path = Path.GetFullPath(ac.PATH_WEB_CONNECT);
            // A missing tool returns before the form is disabled or the idle hook is added,
            // leaving the dialog usable.
            if (!File.Exists(path))
            {
                MessageBox.Show((string)global::g.kk.awue() + path + (string)global::g.kk.aemd(), (string)global::g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            string url = ClinicSettings.GetInsOnlineClameUrlPre(ac.InsuranceType.PetAndFamily);
            Cursor = Cursors.WaitCursor;
            Enabled = false;
            // The hook is added before the tool starts and only fires once the UI thread is idle
            // again, which is after WaitForExit returns.
            Application.Idle += on_idle_check_web;
            proc = new Process();
            proc.StartInfo.FileName = path;
            // The argument is the URL with ds_ins.code appended, then ins_no, ac.r and
            // session_limit, each joined by the g.kk.aatr() separator and the whole wrapped in
            // g.kk.xua().
            proc.StartInfo.Arguments = (string)global::g.kk.xua() + url + ds_ins.code + (string)global::g.kk.aatr() + ds_ins.ins_no + (string)global::g.kk.aatr() + ac.r + (string)global::g.kk.aatr() + Conversions.ToString(session_limit) + (string)global::g.kk.xua();
            proc.Start();
            // WaitForExit blocks the UI thread until the tool exits.
            proc.WaitForExit();
            proc.Close();
        }

        // 保険データを画面に出し直す
        private void refresh_display()
        {
            tbx_approval_no.Text = ds_ins.approval_no;
            lbl_approval_no.Text = ds_ins.approval_no;
            lbl_msg1.Text = ds_ins.msg1;
            lbl_msg2.Text = ds_ins.msg2;
            lbl_msg3.Text = ds_ins.msg3;
        }

        // 照会できた: 承認番号・補償割合・支払限度を受け取る
        private void show_web_data()
        {
            // web_connected lets update_web_display show the result panels.
            web_connected = true;
            web_result_text = web_data;
            ds_ins.web_result = true;
            ds_ins.method = (string)global::g.kk.yhw();
            ds_ins.approval_dtime = DateAndTime.Now.ToString(Conversions.ToString(global::g.kk.alii()));
            ds_ins.approval_no = EtcFunction.GetResultValue(web_data, key_item3);
            string rate = EtcFunction.GetResultValue(web_data, key_item4);
            // A non-numeric rate or limit leaves the previous ds_ins value in place rather than
            // zeroing it.
            if (Versioned.IsNumeric(rate))
            {
                ds_ins.coverage_rate_fromweb = Conversions.ToInteger(rate);
            }
            string limit = EtcFunction.GetResultValue(web_data, key_item5);
            if (Versioned.IsNumeric(limit))
            {
                ds_ins.payment_limit = Conversions.ToInteger(limit);
            }
            ds_ins.msg1 = EtcFunction.GetResultValue(web_data, key_item6);
            ds_ins.msg2 = EtcFunction.GetResultValue(web_data, key_item7);
            ds_ins.msg3 = EtcFunction.GetResultValue(web_data, key_item8);
            refresh_display();
            update_account_form();
        }

        // 照会はできたが承認されなかった: 返ってきた文を出す
        private void show_web_error()
        {
            web_connected = true;
            ds_ins.web_result = false;
            // The approval number is cleared, so refresh_display empties both the approval box and
            // its label.
            ds_ins.approval_no = "";
            ds_ins.msg1 = EtcFunction.GetResultValue(web_data, key_item9);
            ds_ins.msg2 = EtcFunction.GetResultValue(web_data, key_item10);
            ds_ins.msg3 = "";
            refresh_display();
            update_account_form();
        }

        // 照会の結果に合わせて表示を切り替える
        private void update_web_display()
        {
            // The message panel also shows when lbl_msg1 already has text, even with no query in
            // this session.
            pnl_web_msg.Visible = web_connected || Operators.CompareString(lbl_msg1.Text, "", false) != 0;
            // A rate or limit of 0 keeps its panel hidden even after a successful query.
            pnl_coverage_rate_fromweb.Visible = web_connected && ds_ins.coverage_rate_fromweb > 0;
            lbl_coverage_rate_fromweb.Text = Conversions.ToString(ds_ins.coverage_rate_fromweb);
            pnl_payment_limit.Visible = web_connected && ds_ins.payment_limit > 0;
            lbl_payment_limit.Text = Conversions.ToString(ds_ins.payment_limit);
            pnl_msg2.Visible = Operators.CompareString(lbl_msg2.Text, "", false) != 0;
            pnl_msg3.Visible = Operators.CompareString(lbl_msg3.Text, "", false) != 0;
            // The "no approval number" label and the close button are always in opposite states,
            // both keyed to an empty approval box.
            lbl_none_approval_no.Visible = Operators.CompareString(tbx_approval_no.Text, "", false) == 0;
            btn_close.Enabled = Operators.CompareString(tbx_approval_no.Text, "", false) != 0;
        }
    }
}
