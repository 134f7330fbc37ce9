/*
 * A checkout confirmation dialog. It shows the bill, the remaining difference, the payment split
 * into cash and card, the date, the staff member and the point change, and it offers a cash-entry
 * keypad that works out the change or the shortfall against the cash amount. The constructor only
 * stores the amounts, and the Load handler formats them into labels, switching to a refund layout
 * when the payment is negative. Typing and keypad buttons both edit tbx_calc, and every text
 * change recomputes the change display. ShowProgress1 replaces the amounts and keypad with a
 * separate progress panel.
 */
using SystemSetting = global::w.ClinicSettings;
namespace EvviZo {
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    public partial class DialogAccountCertificate {

        private decimal m_bill;
        private decimal m_remain;
        private decimal m_payment;
        private decimal m_payment_cash;
        private decimal m_payment_card;
        private string m_cardcorp;
        private string m_paydate;
        private string m_staff;
        internal string ret_code;
        private decimal m_pt_subtotal;
        /// <summary>
        /// Read only in the Load handler, so it must be set after construction and before the
        /// dialog is shown.
        /// </summary>
        internal bool hide_point;
        internal bool option_flag;

        public DialogAccountCertificate(decimal bill, decimal remain, decimal payment, decimal payment_cash, decimal payment_card, string cardcorp, string paydate, string staff, decimal pt_subtotal) {
            // Load and Shown are subscribed here, while the textbox and button handlers are
            // attached by the designer property setters during InitializeComponent.
            this.Load += new EventHandler(this.DialogAccountCertificate_Load);
            this.Shown += new EventHandler(this.DialogAccountCertificate_Shown);
            ret_code = "";
            m_pt_subtotal = 0m;
            hide_point = false;
            option_flag = false;
            InitializeComponent();
            m_bill = bill;
            m_remain = remain;
            m_payment = payment;
            m_payment_cash = payment_cash;
            m_payment_card = payment_card;
            m_cardcorp = cardcorp;
            m_paydate = paydate;
            m_staff = staff;
            m_pt_subtotal = pt_subtotal;
        }

        private void DialogAccountCertificate_Load(object sender, EventArgs e) {
            ModCommon.SetFormCentering(this, this.Width, this.Height);
            lbl_bill.Text = m_bill.ToString("#,##0");
            lbl_remain.Text = m_remain.ToString("#,##0");
            // The sign of the difference picks the caption and colour: zero is black, positive is
            // red, negative is blue.
            if (m_remain == 0m) {
                lbl_remain_cap.Text = "差額";
                lbl_remain.ForeColor = Color.Black;
            } else if (m_remain > 0m) {
                lbl_remain_cap.Text = "残金（差額）";
                lbl_remain.ForeColor = Color.Red;
            } else if (m_remain < 0m) {
                lbl_remain_cap.Text = "過入金（差額）";
                lbl_remain.ForeColor = Color.Blue;
            }

            // A negative payment switches to the refund layout. Absolute values are shown, the
            // cash/card breakdown is hidden and lbl_repay_cap appears.
            if (m_payment >= 0m) {
                lbl_payment.Text = m_payment.ToString("#,##0");
                lbl_payment_cash.Text = m_payment_cash.ToString("#,##0");
                lbl_payment_card.Text = m_payment_card.ToString("#,##0");
                // The card company is shown in parentheses unless it is empty or the literal
                // "電子マネー".
                if (m_cardcorp == "" || m_cardcorp == "電子マネー") {
                    lbl_cardcorp.Text = "";
                } else {
                    lbl_cardcorp.Text = "（" + m_cardcorp + "）";
                }
                // The keypad compares against the cash portion only. For example, a payment of
                // 5,000 with 3,000 in cash shows 3,000 here.
                lbl_calc_payment.Text = m_payment_cash.ToString("#,##0");
            } else {
                lbl_payment_cap.Text = "返金額";
                lbl_payment.Text = Math.Abs(m_payment).ToString("#,##0");
                lbl_payment_cash.Text = Math.Abs(m_payment_cash).ToString("#,##0");
                lbl_payment_cash_cap.Visible = false;
                lbl_payment_cash.Visible = false;
                lbl_payment_card_cap.Visible = false;
                lbl_payment_card.Visible = false;
                lbl_cardcorp.Visible = false;
                lbl_repay_cap.Visible = true;
                lbl_calc_payment_cap.Text = "返金額";
                lbl_calc_payment.Text = Math.Abs(m_payment_cash).ToString("#,##0");
                lbl_payment_cap.Visible = true;
                lbl_payment.Visible = true;
                pnl_payment_method.Visible = true;
            }

            lbl_paydate.Text = m_paydate;
            lbl_staff.Text = m_staff;

            if (SystemSetting.IsPointEnabled()) {
                lbl_pt_cap.Visible = true;
                lbl_pt.Visible = true;
                if (m_pt_subtotal >= 0m) {
                    // Truncate drops the fraction toward zero. For example, 12.7 becomes "+12pt",
                    // and -3.9 becomes "-3pt" in red.
                    lbl_pt.Text = "+" + Math.Truncate(m_pt_subtotal).ToString() + "pt";
                } else {
                    lbl_pt.Text = Math.Truncate(m_pt_subtotal).ToString() + "pt";
                    lbl_pt.ForeColor = Color.Red;
                }
            } else {
                lbl_pt_cap.Visible = false;
                lbl_pt.Visible = false;
            }

            // Applied after the settings check, so it hides the point row even when points are
            // enabled.
            if (hide_point) {
                lbl_pt_cap.Visible = false;
                lbl_pt.Visible = false;
            }

            if (SystemSetting.IsCardCaptionAlt()) {
                lbl_payment_card_cap.Text = "電子マネー";
            }

            // These handlers are added on top of the ones the designer setter attached, so a key
            // press runs both ModCommon.InputControlNumeric and tbx_calc_KeyPress.
            tbx_calc.Enter += new EventHandler(ModCommon.ChangeControlBackColor_Enter);
            tbx_calc.Leave += new EventHandler(ModCommon.ChangeControlBackColor_Leave);
            tbx_calc.KeyPress += new KeyPressEventHandler(ModCommon.InputControlNumeric);
        }

        private void DialogAccountCertificate_Shown(object sender, EventArgs e) {
            // Focus is set in Shown rather than Load because the control has to be visible before
            // it can take focus.
            if (SystemSetting.IsAutoFocusCalc()) {
                tbx_calc.Focus();
            }
        }

        private void btn_cancel_Click(object sender, EventArgs e) {
            this.DialogResult = DialogResult.Cancel;
        }

        private void tbx_calc_Enter(object sender, EventArgs e) {
            tbx_calc.SelectionStart = tbx_calc.TextLength;
        }

        private void tbx_calc_KeyDown(object sender, KeyEventArgs e) {
            // Key value 13 is Enter. It moves focus to the OK button instead of typing into the
            // box.
            if (e.KeyValue == 13) {
                btn_ok.Focus();
            }
        }

        private void tbx_calc_KeyPress(object sender, KeyPressEventArgs e) {
            // Non-digits other than backspace are swallowed. A 0 typed at the start is also
            // swallowed and the caret jumps to the end, so the amount never gets a leading zero.
            if (e.KeyChar < '0' || e.KeyChar > '9') {
                if (e.KeyChar != '\b') {
                    e.Handled = true;
                }
            }
            if (e.KeyChar.ToString() == "0" && tbx_calc.SelectionStart == 0) {
                e.Handled = true;
                tbx_calc.SelectionStart = tbx_calc.TextLength;
            }
        }

        private void tbx_calc_Leave(object sender, EventArgs e) {
            decimal value;
            // Leaving the box clears any text that does not parse, so the change display falls
            // back to its empty state.
            if (!decimal.TryParse(tbx_calc.Text, out value)) {
                tbx_calc.Text = "";
            }
        }

        /// <summary>
        /// Attached to tbx_calc.TextChanged. Change is the input minus the absolute cash amount.
        /// With 3,000 cash, an input of 5,000 shows change of 2,000 in yellow, and an input of
        /// 2,500 shows a shortfall of 500 in lavender.
        /// </summary>
        private void lbl_zangaku_TextChanged(object sender, EventArgs e) {
            if (tbx_calc.Text == "") {
                lbl_cap_charge.Text = "お釣り";
                lbl_cap_charge.ForeColor = Color.White;
                lbl_charge.Text = 0.ToString("#,##0");
                lbl_charge.ForeColor = Color.White;
            } else {
                decimal input;
                if (!decimal.TryParse(tbx_calc.Text, out input)) {
                    input = 0m;
                    // The handler is unsubscribed around the reset so that clearing Text does not
                    // re-enter this method.
                    tbx_calc.TextChanged -= new EventHandler(this.lbl_zangaku_TextChanged);
                    tbx_calc.Text = "";
                    tbx_calc.TextChanged += new EventHandler(this.lbl_zangaku_TextChanged);
                }
                decimal change = input - Math.Abs(m_payment_cash);
                if (change < 0m) {
                    lbl_cap_charge.Text = "不足";
                    lbl_cap_charge.ForeColor = Color.Lavender;
                    lbl_charge.Text = (change * -1m).ToString("#,##0");
                    lbl_charge.ForeColor = Color.Lavender;
                } else {
                    lbl_cap_charge.Text = "お釣り";
                    lbl_cap_charge.ForeColor = Color.White;
                    lbl_charge.Text = change.ToString("#,##0");
                    lbl_charge.ForeColor = Color.Yellow;
                }
            }
        }

        private void btn_N_Click(object sender, EventArgs e) {
            // Text assigned from code is not capped by MaxLength, so this check is what keeps
            // keypad input at 7 characters.
            if (tbx_calc.Text.Length >= 7) {
                tbx_calc.Focus();
            } else {
                Button btn = (Button)sender;
                if (tbx_calc.Text != "0") {
                    // The digit replaces the current selection at the caret. A 0 at position 0 is
                    // ignored, and a box holding just "0" is overwritten by the pressed digit.
                    if (btn.Tag.ToString() != "0" || tbx_calc.SelectionStart != 0) {
                        tbx_calc.Text = tbx_calc.Text.Substring(0, tbx_calc.SelectionStart) + btn.Tag.ToString() + tbx_calc.Text.Substring(tbx_calc.SelectionStart + tbx_calc.SelectionLength);
                    }
                } else {
                    tbx_calc.Text = btn.Tag.ToString();
                }
                tbx_calc.Focus();
            }
        }

        private void btn_00_Click(object sender, EventArgs e) {
            if (tbx_calc.Text.Length >= 7) {
                tbx_calc.Focus();
            } else {
                // Empty or "0" stays "0". At 6 characters only a single 0 is added, so the length
                // stops at 7. With the caret at the start, nothing is inserted.
                if (tbx_calc.Text == "" | tbx_calc.Text == "0") {
                    tbx_calc.Text = "0";
                } else if (tbx_calc.SelectionStart != 0) {
                    if (tbx_calc.Text.Length == 6) {
                        tbx_calc.Text = tbx_calc.Text.Substring(0, tbx_calc.SelectionStart) + "0" + tbx_calc.Text.Substring(tbx_calc.SelectionStart + tbx_calc.SelectionLength);
                    } else {
                        tbx_calc.Text = tbx_calc.Text.Substring(0, tbx_calc.SelectionStart) + "00" + tbx_calc.Text.Substring(tbx_calc.SelectionStart + tbx_calc.SelectionLength);
                    }
                }
                tbx_calc.Focus();
            }
        }

        private void btn_clear_Click(object sender, EventArgs e) {
            tbx_calc.Text = "";
            tbx_calc.Focus();
        }

        /// <summary>
        /// The progress panel sits at the same position as the keypad panel. The form is widened to
        /// 455 so the 200-wide panel fits, and show_worn_anicom toggles its group box.
        /// </summary>
        internal void ShowProgress1(bool show_worn_anicom) {
            lbl_payment_cap.Visible = false;
            lbl_payment.Visible = false;
            pnl_payment_method.Visible = false;
            lbl_remain_cap.Visible = false;
            lbl_remain.Visible = false;
            PanelEx2.Visible = false;
            pnl_progress1.Visible = true;
            gbx_progress1_worn_anicom.Visible = show_worn_anicom;
            this.Width = 455;
            this.Left = -20;
        }
    }
}
