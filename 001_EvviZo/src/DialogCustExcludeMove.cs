/*
 * Shows a dialog that offers two actions on the customer passed to the constructor: exclude the
 * customer, or move its records to a new customer number. Handlers wired by the designer property
 * setters route button clicks, checkbox changes and keys to this code. Selecting a tab toggles the
 * public result flags and then rechecks the state through ShowExcludeWarn or ShowMoveWarn. Those
 * two methods query the database through DupicateCheck, show or hide warning controls on the tab,
 * and enable or disable btn_ok.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using g;
using w;
using EvviZo;
using C1.Win.C1Sizer;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogCustExcludeMove : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// These are indices into TabControl1, whose pages are added in the order TabPage1 to
        /// TabPage4. So STAT_EXCLUDE is TabPage2 and STAT_MOVE is TabPage4, the pages that the
        /// warning methods add their controls to.
        /// </summary>
        private static readonly int STAT_SELECT = 0;
        private static readonly int STAT_EXCLUDE = 1;
        private static readonly int STAT_MOVE_ACTION = 2;
        private static readonly int STAT_MOVE = 3;

        private string str_work1;
        private string str_work2;
        internal w.CustomerRecord cls_custom;
        /// <summary>
        /// These are result flags set by the handlers. They are public, so they can be read from
        /// outside the form.
        /// </summary>
        public bool is_execluded;
        public bool is_del_face;
        public bool is_moved;
        public string cust_no_movedest;

        internal DialogCustExcludeMove(w.CustomerRecord clsCustom)
        {
            // Load and Shown are subscribed before InitializeComponent. The designer's property
            // setters then attach the control handlers as each control is assigned.
            Load += DialogCustExcludeMove_Load;
            Shown += DialogCustExcludeMove_Shown;
            str_work1 = "";
            str_work2 = "";
            cls_custom = new w.CustomerRecord();
            is_execluded = false;
            is_del_face = false;
            is_moved = false;
            InitializeComponent();
            // The placeholder record created above is replaced here, so cls_custom refers to the
            // caller's object.
            cls_custom = clsCustom;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        private bool DupicateCheck(int check)
        {
            var is_dupicate_rtn = false;
            // The connection is opened outside the try block, so a failure to open propagates to
            // the caller. A failure while running the query instead yields false.
            using (var conn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
            {
                var cmd = conn.CreateCommand();
                cmd.CommandText = string.Format((string)global::g.kk.azxv(), global::w.ac.TBL_PETDATA, check);
                // {0} = tbl_petdata {1} = 対象check

                conn.Open();
                try
                {
                    int ret = Conversions.ToInteger(cmd.ExecuteScalar());
                    // The scalar result counts as a duplicate when it is greater than 0. For
                    // example, 1 returns true and 0 returns false.
                    is_dupicate_rtn = ret > 0;
                }
                catch (Exception ex)
                {
                    is_dupicate_rtn = false;
                }

                conn.Close();
            }

            return is_dupicate_rtn;
        }

        // カーソルキー上下＋スペース＋エンターで選択出来るようにする目的。
        private void Control_KeyDown(object sender, KeyEventArgs e)
        {
            // Any of the three tab keys moves focus to the tab control before the switch below
            // changes the selected page.
            if (e.KeyCode == Keys.F9 | e.KeyCode == Keys.F8 | e.KeyCode == Keys.F7)
            {
                TabControl1.Focus();
            }

            switch (e.KeyCode)
            {
                case var @case when @case == Keys.F12:
                case var case1 when case1 == Keys.Escape:
                    {
                        Close();
                        break;
                    }

                // F runs the action of the current page: btn_exclude_Click on the exclude page,
                // btn_move_Click on the move page. Any other page beeps.
                case var case2 when case2 == Keys.F:
                    {
                        if (TabControl1.SelectedIndex == STAT_EXCLUDE)
                        {
                            btn_exclude_Click(btn_exclude, new EventArgs());
                        }
                        else if (TabControl1.SelectedIndex == STAT_MOVE)
                        {
                            btn_move_Click(btn_move, new EventArgs());
                        }
                        else
                            Interaction.Beep();
                        break;
                    }

                case var case3 when case3 == Keys.F9:
                    {
                        TabControl1.SelectedIndex = STAT_EXCLUDE;
                        break;
                    }

                case var case4 when case4 == Keys.F8:
                    {
                        TabControl1.SelectedIndex = STAT_MOVE;
                        break;
                    }

                case var case5 when case5 == Keys.F7:
                    {
                        TabControl1.SelectedIndex = STAT_MOVE_ACTION;
                        break;
                    }
            }
        }

        // 除外中
        private void ShowExcludeWarn()
        {
            // The destination number is converted to an integer and checked for existing rows. A
            // hit shows the warning panel on the exclude page and blocks confirmation.
            if (DupicateCheck(Conversions.ToInteger(cust_no_movedest)))
            {
                // 既に使われているΙＤだよ
                pnl_warn_exclude.Visible = true;
                TabPage2.Controls.Add(pnl_warn_exclude);
                btn_ok.Enabled = false;
            }
            else
            {
                pnl_warn_exclude.Visible = false;
                TabPage2.Controls.Remove(pnl_warn_exclude);
                btn_ok.Enabled = true;
            }
        }

        // 顧客を移行
        private void ShowMoveWarn()
        {
            // ΙＤから数値に変更出来ないなら止める
            var num = w.wwUtilityClass.toDecimal(tbx_cust_no_new.Text);
            // A null result means the text could not be converted to a number. The warning is
            // shown and OK is disabled before any database query runs.
            if (ReferenceEquals(num, null))
            {
                pnl_warn_move.Visible = true;
                TabPage4.Controls.Add(pnl_warn_move);
                Label1.Text = "　入力できない文字が含まれています";
                btn_ok.Enabled = false;
                return;
            }

            // While cbx_imagedel is checked, this branch always runs, so btn_ok stays disabled
            // even without a duplicate. DupicateCheck can run twice here, opening a connection
            // each time.
            if (cbx_imagedel.Checked || DupicateCheck(Conversions.ToInteger(num)))
            {
                pnl_warn_move.Visible = true;
                TabPage4.Controls.Add(pnl_warn_move);
                btn_ok.Enabled = false;
                if (DupicateCheck(Conversions.ToInteger(num)))
                {
                    // 既に使われているΙＤだよ
                    lbl_warn_duplicate.Visible = true;
                    TabPage4.Controls.Add(lbl_warn_duplicate);
                }
                else
                {
                    lbl_warn_duplicate.Visible = false;
                    TabPage4.Controls.Remove(lbl_warn_duplicate);
                }

                // 入力しているΙＤの桁数がシステム設定と異なる
                if (tbx_cust_no_new.Text.Length != ClinicSettings.GetCustNoDigit())
                {
                    lbl_warn_digit.Visible = true;
                    TabPage4.Controls.Add(lbl_warn_digit);
                }
                else
                {
                    lbl_warn_digit.Visible = false;
                    TabPage4.Controls.Remove(lbl_warn_digit);
                }
            }
            else
            {
                pnl_warn_move.Visible = false;
                TabPage4.Controls.Remove(pnl_warn_move);
                btn_ok.Enabled = true;
            }
        }

        // 除外の移行
        private void btn_exclude_Click(object sender, EventArgs e)
        {
            TabControl1.SelectTab(STAT_EXCLUDE);
            // Each press flips the flag. Pressing twice returns it to false.
            is_execluded = !is_execluded;
            ShowExcludeWarn();
        }

        // 移行ボタン押下
        private void btn_move_Click(object sender, EventArgs e)
        {
            if (!cbx_imagedel.Checked)
            {
                // 画像移行が無い場合は固定値で良いので、ここで行う。
                cust_no_movedest = w.dll_GetNextCustNo.get_next_cust_no_to_able();
            }

            // Setting the text fires TextChanged. Setting Checked to true can fire CheckedChanged.
            // Both handlers call ShowMoveWarn before the explicit call below, and the order means
            // cust_no_movedest is already assigned when CheckedChanged runs.
            tbx_cust_no_new.Text = cust_no_movedest;
            TabControl1.SelectTab(STAT_MOVE);
            cbx_imagedel.Checked = true;
            is_moved = !is_moved;
            ShowMoveWarn();
        }

        private void DialogCustExcludeMove_Load(object sender, EventArgs e)
        {
            // This runs on each Load and adds the GotFocus handler.
            this.GotFocus += VisualStyles_Load;
        }

        private void cbx_imagedel_CheckedChanged(object sender, EventArgs e)
        {
            // A new destination number is fetched only when the box becomes checked while the
            // stored destination is "0". It also sets is_del_face.
            if (cbx_imagedel.Checked && cust_no_movedest.Equals("0"))
            {
                cust_no_movedest = w.dll_GetNextCustNo.get_next_cust_no_to_able();
                tbx_cust_no_new.Text = cust_no_movedest;
                is_del_face = true;
            }

            ShowMoveWarn();
        }

        // 半角数値のみ
        private void dwl_DisPlayImageKit_Lookup_num_base_tbx_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Only characters from space through U+0080 are filtered, and in that range non-digits
            // are discarded. Control keys such as backspace, and characters above U+0080 such as
            // full-width digits, still reach the text box.
            if (e.KeyChar >= ' ' && e.KeyChar <= '\u0080')
            {
                if (!(e.KeyChar >= '0' && e.KeyChar <= '9'))
                {
                    e.Handled = true;
                }
            }
        }

        // 移行先の顧客No
        private void tbx_cust_no_new_Enter(object sender, EventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            if (tbx.TextLength == ClinicSettings.GetCustNoDigit())
            {
                // The zero value is replaced only when the text length equals the configured digit
                // count. The caret is then moved to the end so typing continues after the new
                // text.
                if (Versioned.IsNumeric(tbx.Text) && Conversions.ToInteger(tbx.Text) == 0)
                {
                    tbx.Text = string.Format((string)global::g.kk.aboq() + ClinicSettings.GetCustNoDigit().ToString() + (string)global::g.kk.abor(), 1);
                    tbx.SelectionStart = tbx.TextLength;
                }
            }
        }

        // 移行先の顧客Noが全桁0なら1に置き換える
        private void tbx_cust_no_new_KeyUp(object sender, KeyEventArgs e)
        {
            TextBox tbx = (TextBox)sender;
            // This is the same rule as tbx_cust_no_new_Enter, applied after each key so that a
            // zero value typed in full is replaced at once.
            if (tbx.TextLength == ClinicSettings.GetCustNoDigit() && Versioned.IsNumeric(tbx.Text) && Conversions.ToInteger(tbx.Text) == 0)
            {
                string format = (string)global::g.kk.aboq() + Conversions.ToString(ClinicSettings.GetCustNoDigit()) + (string)global::g.kk.abor();
                tbx.Text = string.Format(format, 1);
                tbx.SelectionStart = tbx.TextLength;
            }
        }

        // 移行先の顧客Noを変更時の挙動
        private void tbx_cust_no_new_TextChanged(object sender, EventArgs e)
        {
            ShowMoveWarn();
        }

        private void DialogCustExcludeMove_Shown(System.Object sender, System.EventArgs e)
        {
            // Initial focus goes to the cancel button. btn_ok is not a tab stop.
            this.btn_cancel.Focus();
        }
    }
}
