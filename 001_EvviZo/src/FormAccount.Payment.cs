/*
 * Handles the payment side of the account form. The discount, use-point, cash and card text boxes
 * parse and clamp what is typed and store it in shared fields such as _discountAmount,
 * _depositApplied, _cashPayment and _cardPayment. Each handler then calls UpdateBillAmount
 * followed by ShowPaymentAmounts, so totals are recomputed before they are shown. The cash and
 * card handlers read _billAmount and each other's amount, so their results depend on the order in
 * which the boxes are edited. Other members join strings cast from g.kk calls with record values
 * to build command and query text, run two of these commands against ConnectionString1, compute
 * print margins in millimetres, and set script and field properties on C1 reports.
 */
using System;
using System.ComponentModel;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormAccount
        : Form
    {
        /// <summary>
        /// Rounds an amount according to the clinic's out-tax setting. Round_Ten turns 1234.5 into
        /// 1230 and 1235 into 1240, since midpoints go away from zero. RoundDown_Ten truncates
        /// toward zero, so -1235 becomes -1230. Round_One and RoundDown_One do the same at the
        /// units place, and a setting that no case matches returns 0.
        /// </summary>
        internal static decimal RoundByOutTax(decimal Target)
        {
            decimal result = 0m;
            switch (w.ClinicSettings.GetRoundTypeByOutTax())
            {
                case w.ClinicSettings.RoundTypeByOutTax.Round_Ten:
                    {
                        result = System.Math.Round(Target / 10m, 0, MidpointRounding.AwayFromZero) * 10m;
                        break;
                    }

                case w.ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
                    {
                        result = decimal.Truncate(Target / 10m) * 10m;
                        break;
                    }

                case w.ClinicSettings.RoundTypeByOutTax.Round_One:
                    {
                        result = System.Math.Round(Target, 0, MidpointRounding.AwayFromZero);
                        break;
                    }

                case w.ClinicSettings.RoundTypeByOutTax.RoundDown_One:
                    {
                        result = decimal.Truncate(Target);
                        break;
                    }

                // FiveRound keeps the tens and brings the units down to 0 or 5. For 1237 the tens
                // part is 1230 and the units 7 give Truncate(7/5)=1, so the result is 1235. 1234
                // gives 1230, and -1237 gives -1235 because truncation goes toward zero.
                case w.ClinicSettings.RoundTypeByOutTax.FiveRound:
                    {
                        if (Target != 0m)
                        {
                            result = decimal.Truncate((Target - decimal.Truncate(Target / 10m) * 10m) / 5m) * 5m + decimal.Truncate(Target / 10m) * 10m;
                        }
                        else
                        {
                            result = 0m;
                        }

                        break;
                    }
            }

            return result;
        }

        /// <summary>
        /// Runs when the discount box loses focus. e.Cancel is never set, so focus always moves on,
        /// and the bill is recomputed on every path, even after a rejected entry.
        /// </summary>
        private void DiscountTextBox_Validating(object sender, CancelEventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            kvd = false;
            if (_isDiscountRate)
            {
                int Rate = 0;
                // An empty box counts as 0%: TryParse fails but leaves Rate at 0, and the
                // empty-text test lets that value through.
                if (int.TryParse(InputBox.Text, out Rate) || InputBox.Text == "")
                {
                    if (Rate < 0)
                    {
                        Rate = 0;
                    }
                    else if (Rate > 100)
                    {
                        Rate = 100;
                    }

                    _discountRate = Rate;
                    // The amount is rounded through double with Math.Round's default
                    // round-half-to-even rule. Subtotal 1234 at 15% gives 185.1, which becomes
                    // 185, and 1005 at 10% gives 100.5, which becomes 100. The checked cast throws
                    // OverflowException if the result is outside the int range.
                    _discountAmount = checked((int)System.Math.Round(Convert.ToDouble(_detailSubtotal * Rate) / 100d));
                }
                else
                {
                    // Rejected text restores the rate from ktm but leaves _discountAmount as it
                    // was.
                    _discountRate = ktm;
                }
            }
            else if (IsNumeric(InputBox.Text))
            {
                _discountAmount = ToInteger(InputBox.Text);
                // A negative amount is stored as its magnitude, so typing -500 stores a discount
                // of 500.
                if (_discountAmount < 0)
                {
                    _discountAmount = checked(_discountAmount * -1);
                }
            }
            else
            {
                MessageBox.Show(InputBox.Text + (string)g.kk.aboo(), (string)g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                _discountAmount = ktl;
            }

            UpdateBillAmount();
            ShowPaymentAmounts();
        }

        /// <summary>
        /// Colors the remaining-balance label red only when it holds a nonzero number; zero or
        /// non-numeric text leaves it black.
        /// </summary>
        private void ChangeAmount_TextChanged(object sender, EventArgs e)
        {
            if (IsNumeric(_lbl_remain_result.Text))
            {
                if (Conversions.ToInteger(_lbl_remain_result.Text) == 0)
                {
                    _lbl_remain_result.ForeColor = Color.Black;
                }
                else
                {
                    _lbl_remain_result.ForeColor = Color.Red;
                }
            }
            else
            {
                _lbl_remain_result.ForeColor = Color.Black;
            }
        }

        private void UsePointTextBox_TextChanged(object sender, EventArgs e)
        {
            if (ktf)
            {
                return;
            }

            TextBox InputBox = (TextBox)sender;
            if (IsNumeric(InputBox.Text) || InputBox.Text == "")
            {
                // Only _depositApplied is clamped below; the box text keeps exactly what was
                // typed.
                _depositApplied = ToInteger(InputBox.Text);
                int Limit = 0;
                // The limit comes from ksu when the spec's insurance is in use, otherwise from ksq
                // with its sign dropped, and is then capped by ksv. With ksq at -500 and ksv at
                // 300 the limit is 300, so typing 400 applies 300. Only an upper bound is applied
                // here.
                if (_specIns.is_use)
                {
                    Limit = ksu;
                }
                else
                {
                    Limit = System.Math.Abs(ksq);
                }

                if (Limit > ksv)
                {
                    Limit = ksv;
                }

                if (_depositApplied > Limit)
                {
                    _depositApplied = Limit;
                }

                UpdateBillAmount();
                ShowPaymentAmounts();
            }
        }

        /// <summary>
        /// On leaving the cash box, the text is parsed: empty means 0, and rejected text restores
        /// ktq. The box is then rewritten in the display format, and that rewrite raises
        /// TextChanged, which recomputes the bill unless ktf is set.
        /// </summary>
        private void FirstPayTextBox_Leave(object sender, EventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            if (IsNumeric(InputBox.Text))
            {
                _cashPayment = ToInteger(InputBox.Text);
            }
            else if (InputBox.Text == "")
            {
                _cashPayment = 0;
            }
            else
            {
                MessageBox.Show(InputBox.Text + (string)g.kk.aboo(), (string)g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                _cashPayment = ktq;
            }

            InputBox.Text = _cashPayment.ToString((string)g.kk.yie());
            kuq = false;
        }

        /// <summary>
        /// Recomputes on each edit that leaves the box empty or numeric; other text is ignored here
        /// and handled when the box is left.
        /// </summary>
        private void FirstPayTextBox_TextChanged(object sender, EventArgs e)
        {
            if (ktf)
            {
                return;
            }

            TextBox InputBox = (TextBox)sender;
            if (InputBox.Text == "" || IsNumeric(InputBox.Text))
            {
                _cashPayment = ToInteger(InputBox.Text);
                UpdateBillAmount();
                ShowPaymentAmounts();
            }
        }

        /// <summary>
        /// Digits and the minus sign are inserted by hand with e.Handled set, so the box always
        /// shows a reformatted value. Other keys, such as Backspace, are left to the default
        /// handling.
        /// </summary>
        private void FirstPayTextBox_KeyPress(object sender, KeyPressEventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            string Minus = (string)g.kk.ylh();
            // A minus is accepted only into an empty box or one that holds just a minus, and it
            // replaces the whole text.
            if (e.KeyChar.ToString() == Minus && (InputBox.Text == "" | InputBox.Text == Minus))
            {
                e.Handled = true;
                InputBox.Text = Minus;
                InputBox.SelectionStart = InputBox.TextLength;
            }
            else if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                e.Handled = true;
                // The typed digit replaces the current selection: text 12 with the caret after the
                // 1 and nothing selected becomes 152.
                string NewText = InputBox.Text.Substring(0, InputBox.SelectionStart) + e.KeyChar.ToString() + InputBox.Text.Substring(checked(InputBox.SelectionStart + InputBox.SelectionLength));
                decimal NewValue = ToInteger(NewText);
                // When the bill is negative, the entry cannot go below it. With _billAmount at
                // -3000, reaching -50000 resets the box to -3000 and leaves _cashPayment
                // unchanged.
                if (_billAmount < 0 && NewValue < _billAmount)
                {
                    InputBox.Text = Conversions.ToString(_billAmount);
                    InputBox.SelectionStart = InputBox.Text.Length;
                }
                else
                {
                    // Convert.ToInt32 throws OverflowException for values outside the int range.
                    _cashPayment = Convert.ToInt32(NewValue);
                    InputBox.Text = _cashPayment.ToString((string)g.kk.yfx());
                    InputBox.SelectionStart = InputBox.Text.Length;
                }
            }
        }

        /// <summary>
        /// Sets cash to whatever the card payment leaves of the bill, never below zero: a bill of
        /// 5000 with card 2000 gives 3000, and card 6000 gives 0. The card amount itself is not
        /// changed.
        /// </summary>
        private void FirstPayTextBox_FillRemainder(object sender, EventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            decimal Remainder = checked(_billAmount - _cardPayment);
            if (Remainder < 0m)
            {
                Remainder = 0m;
            }

            _cashPayment = Convert.ToInt32(Remainder);
            InputBox.Text = _cashPayment.ToString((string)g.kk.yfx());
        }

        /// <summary>
        /// Mirror of FirstPayTextBox_Leave for the card box, restoring ktr on rejected text.
        /// </summary>
        private void SecondPayTextBox_Leave(object sender, EventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            if (IsNumeric(InputBox.Text))
            {
                _cardPayment = ToInteger(InputBox.Text);
            }
            else if (InputBox.Text == "")
            {
                _cardPayment = 0;
            }
            else
            {
                MessageBox.Show(InputBox.Text + (string)g.kk.aboo(), (string)g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                _cardPayment = ktr;
            }

            InputBox.Text = _cardPayment.ToString((string)g.kk.yie());
            kuq = false;
        }

        private void SecondPayTextBox_TextChanged(object sender, EventArgs e)
        {
            if (ktf)
            {
                return;
            }

            TextBox InputBox = (TextBox)sender;
            if (IsNumeric(InputBox.Text) || InputBox.Text == "")
            {
                _cardPayment = ToInteger(InputBox.Text);
                UpdateBillAmount();
                ShowPaymentAmounts();
            }
        }

        /// <summary>
        /// Same key handling as FirstPayTextBox_KeyPress, but the result is written to
        /// _cardPayment.
        /// </summary>
        private void SecondPayTextBox_KeyPress(object sender, KeyPressEventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            string Minus = (string)g.kk.ylh();
            if (e.KeyChar.ToString() == Minus && (InputBox.Text.Equals("") | InputBox.Text.Equals(Minus)))
            {
                e.Handled = true;
                InputBox.Text = Minus;
                InputBox.SelectionStart = InputBox.TextLength;
            }
            else if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                e.Handled = true;
                string NewText = InputBox.Text.Substring(0, InputBox.SelectionStart) + e.KeyChar.ToString() + InputBox.Text.Substring(checked(InputBox.SelectionStart + InputBox.SelectionLength));
                decimal NewValue = ToInteger(NewText);
                if (_billAmount < 0 && NewValue < _billAmount)
                {
                    InputBox.Text = Conversions.ToString(_billAmount);
                    InputBox.SelectionStart = InputBox.Text.Length;
                }
                else
                {
                    _cardPayment = Convert.ToInt32(NewValue);
                    InputBox.Text = _cardPayment.ToString((string)g.kk.yfx());
                    InputBox.SelectionStart = InputBox.Text.Length;
                }
            }
        }

        /// <summary>
        /// Card counterpart of FirstPayTextBox_FillRemainder: the card amount becomes the bill
        /// minus cash, floored at zero.
        /// </summary>
        private void SecondPayTextBox_FillRemainder(object sender, EventArgs e)
        {
            TextBox InputBox = (TextBox)sender;
            decimal Remainder = checked(_billAmount - _cashPayment);
            if (Remainder < 0m)
            {
                Remainder = 0m;
            }

            _cardPayment = Convert.ToInt32(Remainder);
            InputBox.Text = _cardPayment.ToString((string)g.kk.yfx());
        }

        /// <summary>
        /// Zero initial and reshow delays make a tip appear at once, AutoPopDelay hides it after
        /// 2000 ms, and ShowAlways lets tips appear while the form is inactive. Passing components
        /// ties both tooltips to the form's container, so they are disposed along with it.
        /// </summary>
        private void InitToolTips()
        {
            kve = new ToolTip(components);
            kvf = new ToolTip(components);
            kve.InitialDelay = 0;
            kvf.InitialDelay = 0;
            kve.ReshowDelay = 0;
            kvf.ReshowDelay = 0;
            kve.AutoPopDelay = 2000;
            kvf.AutoPopDelay = 2000;
            kve.ShowAlways = true;
            kvf.ShowAlways = true;
        }

        /// <summary>
        /// Refreshes the displayed amounts only; unlike the payment handlers, it does not call
        /// UpdateBillAmount first.
        /// </summary>
        private void Recalc_Changed(object sender, EventArgs e)
        {
            ShowPaymentAmounts();
        }

        /// <summary>
        /// Marking arrow keys as input keys makes the control receive them in KeyDown instead of
        /// the form using them to move focus. The four ArrowKeys handlers are identical.
        /// </summary>
        private void ArrowKeys1_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Left:
                case Keys.Up:
                case Keys.Right:
                case Keys.Down:
                    e.IsInputKey = true;
                    break;
            }
        }

        private void ArrowKeys2_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Left:
                case Keys.Up:
                case Keys.Right:
                case Keys.Down:
                    e.IsInputKey = true;
                    break;
            }
        }

        private void ArrowKeys3_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Left:
                case Keys.Up:
                case Keys.Right:
                case Keys.Down:
                    e.IsInputKey = true;
                    break;
            }
        }

        private void ArrowKeys4_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Left:
                case Keys.Up:
                case Keys.Right:
                case Keys.Down:
                    e.IsInputKey = true;
                    break;
            }
        }

        /// <summary>
        /// Inserts one row built from concatenated text. The values appear in the order firstValue,
        /// secondValue, kub.aao, kuc.x, kuc.mh, kub.c, seventhValue, then kub.aas, kub.O and kub.L.
        /// That order differs from the parameter order, so callers need to match arguments by name
        /// rather than by position.
        /// </summary>
        private void InsertReserve(string firstValue, string seventhValue, string secondValue)
        {
            using (SqlConnection MyConnection = new SqlConnection(w.ac.ConnectionString1))
            {
                // Open is outside the try, so a connection failure propagates to the caller; only
                // a failure of the command itself is caught.
                MyConnection.Open();
                SqlCommand MyCommand = MyConnection.CreateCommand();
                StringBuilder sb = new StringBuilder();
                sb.Append((string)g.kk.zej() + w.ac.TBL_RESERVE);
                sb.Append((string)g.kk.agka());
                sb.Append((string)g.kk.agkb());
                sb.Append((string)g.kk.zge());
                sb.Append((string)g.kk.aarw());
                sb.Append((string)g.kk.aarx());
                sb.Append((string)g.kk.zgf());
                sb.Append((string)g.kk.agkc());
                sb.Append((string)g.kk.agkd());
                sb.Append((string)g.kk.aekv());
                sb.Append((string)g.kk.zgh());
                sb.Append((string)g.kk.zgk());
                sb.Append((string)g.kk.agke());
                sb.Append((string)g.kk.zfh());
                sb.Append((string)g.kk.ydw() + firstValue + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + secondValue + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + kub.aao + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + kuc.x + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + kuc.mh + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + kub.c + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + seventhValue + (string)g.kk.ydw());
                sb.Append((string)g.kk.zhq());
                sb.Append((string)g.kk.ypo() + Conversions.ToString(kub.aas));
                sb.Append((string)g.kk.zfi() + kub.O + (string)g.kk.ydw());
                sb.Append((string)g.kk.zfi() + kub.L + (string)g.kk.ydw());
                sb.Append((string)g.kk.zhp());
                sb.Append((string)g.kk.ytg());
                MyCommand.CommandText = sb.ToString();
                try
                {
                    MyCommand.ExecuteNonQuery();
                }
                catch (Exception ex)
                {
                    // The error is shown and then swallowed, so the caller cannot tell that the
                    // insert failed.
                    MessageBox.Show(ex.Message);
                }

                MyConnection.Close();
            }
        }

        /// <summary>
        /// Updates the row keyed by kub.w with firstValue, secondValue and the current time
        /// formatted as text, all inside a local transaction.
        /// </summary>
        private void UpdatePetData(string firstValue, string secondValue)
        {
            string MySql = (string)g.kk.yyj() + w.ac.TBL_PETDATA;
            MySql = MySql + (string)g.kk.aguy() + firstValue + (string)g.kk.ydw();
            MySql = MySql + (string)g.kk.aguz() + secondValue + (string)g.kk.ydw();
            MySql = MySql + (string)g.kk.aarb() + DateAndTime.Now.ToString((string)g.kk.zfl()) + (string)g.kk.ydw();
            MySql = MySql + (string)g.kk.ypz() + Conversions.ToString(kub.w);
            using (SqlConnection MyConnection = new SqlConnection(w.ac.ConnectionString1))
            {
                SqlCommand MyCommand = MyConnection.CreateCommand();
                MyCommand.CommandText = MySql;
                MyConnection.Open();
                // A command on a connection with a pending local transaction must have that
                // transaction assigned. This line therefore has to come after Open and before
                // ExecuteNonQuery.
                MyCommand.Transaction = MyConnection.BeginTransaction();
                try
                {
                    MyCommand.ExecuteNonQuery();
                    MyCommand.Transaction.Commit();
                }
                catch (Exception)
                {
                    // Any failure is rolled back silently, with no message shown, unlike
                    // InsertReserve.
                    MyCommand.Transaction.Rollback();
                }

                MyConnection.Close();
            }
        }

        /// <summary>
        /// Returns query text only and runs nothing. kvt is inserted three times. A KOUMOKU of -1
        /// selects the branch keyed by kuc.mf; any other value selects the branch keyed by KOUMOKU
        /// itself.
        /// </summary>
        private String ExpPAccount(int KOUMOKU)
        {
            string MySql;
            string result = "";
            MySql = (string)g.kk.aazo();

            // ''@2017/4/29　税率計算項目追加
            MySql = MySql + (string)g.kk.ased() + Conversions.ToString(kvt) + (string)g.kk.asde();
            MySql = MySql + (string)g.kk.asdf();
            MySql = MySql + (string)g.kk.asdg() + Conversions.ToString(kvt) + (string)g.kk.asdh();
            MySql = MySql + (string)g.kk.asdi();
            MySql = MySql + (string)g.kk.asdj() + Conversions.ToString(kvt) + (string)g.kk.asdk();
            MySql = MySql + (string)g.kk.asdl();
            MySql = MySql + (string)g.kk.asee();
            MySql = MySql + (string)g.kk.yos() + w.ac.TBL_SPEC + (string)g.kk.zhu();
            MySql = MySql + (string)g.kk.you() + w.ac.TBL_SPEC_DETAIL + (string)g.kk.zhv();
            MySql = MySql + (string)g.kk.abzv();
            if (KOUMOKU != -1)
            {
                MySql = MySql + (string)g.kk.aaoo() + Conversions.ToString(KOUMOKU);
                MySql = MySql + (string)g.kk.asef();
            }
            else
            {
                MySql = MySql + (string)g.kk.asbv() + kuc.mf + (string)g.kk.ydw();
                MySql = MySql + (string)g.kk.aseg();
            }

            result = MySql;
            return result;
        }

        /// <summary>
        /// Returns margins in hundredths of an inch. They centre content sp_Total / 56.7 mm wide on
        /// the paper, shift it by the clinic's print adjustment, and keep it inside the printer's
        /// printable area. Paper types other than A4PORT, B5PORT and B6LAND get the document's
        /// default margins back.
        /// </summary>
        internal Margins AdjustMargins(string PaperType, PrintDocument PDoc, double sp_Total)
        {
            Margins org = PDoc.DefaultPageSettings.Margins;

            // ''いわゆる　PageSetUP→Format　
            RectangleF Area = PDoc.DefaultPageSettings.PrintableArea; // ''用紙に対する最大のサイズ　INCHです

            // ''現在利用可能なサイズを取得しています
            // ''なおかつINCH→MMに変換してます　1INC=25.4MM
            RectangleF CPArea = new RectangleF((float)(Area.X * 0.254d), (float)(Area.Y * 0.254d), (float)(Area.Width * 0.254d), (float)(Area.Height * 0.254d));
            // PrintableArea is measured in hundredths of an inch, so the factor 0.254 above gives
            // millimetres, and the later divisions by 0.254 convert back.
            FormPrint.MarginSetting PrintMarg = new FormPrint.MarginSetting();

            switch (PaperType ?? "")
            {
                case var a4 when a4 == (string)w.ac.A4PORT:
                    {
                        PointF PPointA4 = w.ClinicSettings.GetPrintAjust_SpecAndReceiptA4();
                        // For A4 with sp_Total 10206, the content is 180 mm wide, so Left_mm is
                        // (210 - 180) / 2 = 15 plus the adjustment X, and a negative result
                        // becomes 0. Top and bottom both start at 5 mm and move in opposite
                        // directions with Y.
                        PrintMarg.Left_mm = (210d - sp_Total / 56.7) / 2d + PPointA4.X;
                        if (PrintMarg.Left_mm < 0d)
                            PrintMarg.Left_mm = 0d;
                        PrintMarg.Right_mm = 0d;
                        PrintMarg.Top_mm = 5d + PPointA4.Y;
                        PrintMarg.Bottom_mm = 5d - PPointA4.Y;
                        if (PrintMarg.Bottom_mm < 0d)
                            PrintMarg.Bottom_mm = 0d;
                        break;
                    }

                case var b5b6 when b5b6 == (string)w.ac.B5PORT || b5b6 == (string)w.ac.B6LAND:
                    {
                        PointF PPointB5 = w.ClinicSettings.GetPrintAjust_SpecAndReceiptB5B6();
                        // B6LAND shares this branch, so it is centred on a 182 mm width and uses
                        // the B5/B6 adjustment.
                        PrintMarg.Left_mm = (182d - sp_Total / 56.7) / 2d + PPointB5.X;
                        if (PrintMarg.Left_mm < 0d)
                            PrintMarg.Left_mm = 0d;
                        PrintMarg.Right_mm = 0d;
                        PrintMarg.Top_mm = 5d + PPointB5.Y;
                        PrintMarg.Bottom_mm = 5d - PPointB5.Y;
                        if (PrintMarg.Bottom_mm < 0d)
                            PrintMarg.Bottom_mm = 0d;
                        break;
                    }
            }

            double Page_Left = PrintMarg.Left_mm;
            // The left and top margins are raised to the printer's unprintable edge whenever they
            // fall inside it.
            if (Page_Left < CPArea.X)
                Page_Left = CPArea.X;
            double Page_Top = PrintMarg.Top_mm;
            if (CPArea.Y > PrintMarg.Top_mm)
                Page_Top = CPArea.Y;
            switch (PaperType ?? "")
            {
                case var @case when @case == (string)w.ac.A4PORT:
                    {
                        // The bottom margin is the gap between the printable area and the 297 mm
                        // page edge, raised to at least Bottom_mm. With Y 4.2 and height 288.6 the
                        // gap is 4.2, so 5 mm is used, and 5 / 0.254 ≈ 19.7 rounds to 20. The
                        // right margin is always 0.
                        double CNT_Bottom = 297 - CPArea.Y - CPArea.Height;
                        if (CNT_Bottom < 0d)
                            CNT_Bottom = 0d;
                        if (CNT_Bottom < PrintMarg.Bottom_mm)
                            CNT_Bottom = PrintMarg.Bottom_mm;
                        org = new Margins((int)Math.Round(Page_Left / 0.254), 0, (int)Math.Round(Page_Top / 0.254), (int)Math.Round(CNT_Bottom / 0.254));
                        break;
                    }

                case var case1 when case1 == (string)w.ac.B5PORT:
                    {
                        // Same as the A4 case, with a 257 mm page height.
                        double CNT_Bottom = 257 - CPArea.Y - CPArea.Height;
                        if (CNT_Bottom < 0d)
                            CNT_Bottom = 0d;
                        if (CNT_Bottom < PrintMarg.Bottom_mm)
                            CNT_Bottom = PrintMarg.Bottom_mm;
                        org = new Margins((int)Math.Round(Page_Left / 0.254), 0, (int)Math.Round(Page_Top / 0.254), (int)Math.Round(CNT_Bottom / 0.254));
                        break;
                    }

                case var case2 when case2 == (string)w.ac.B6LAND:
                    {
                        // Same as the A4 case, with a 128 mm page height.
                        double CNT_Bottom = 128 - CPArea.Y - CPArea.Height;
                        if (CNT_Bottom < 0d)
                            CNT_Bottom = 0d;
                        if (CNT_Bottom < PrintMarg.Bottom_mm)
                            CNT_Bottom = PrintMarg.Bottom_mm;
                        org = new Margins((int)Math.Round(Page_Left / 0.254), 0, (int)Math.Round(Page_Top / 0.254), (int)Math.Round(CNT_Bottom / 0.254));
                        break;
                    }

                default:
                    {
                        org = PDoc.DefaultPageSettings.Margins;
                        break;
                    }
            }

            return org;
        }

        /// <summary>
        /// Returns query text only, stamped with today's date. A spc_code of -1 selects the branch
        /// keyed by kuc.mf. Any other value adds the zfa piece in both halves and keys the query by
        /// spc_code.
        /// </summary>
        private string ExpFAccount(int spc_code)
        {

            // ''@2017/4/29　税率計算項目追加
            StringBuilder sb = new StringBuilder();
            sb.Append((string)g.kk.aazo());
            sb.Append((string)g.kk.yff() + DateAndTime.Today.ToString((string)g.kk.ydn()) + (string)g.kk.ascw());
            sb.Append((string)g.kk.zge());
            sb.Append((string)g.kk.zgf());
            sb.Append((string)g.kk.zen());
            sb.Append((string)g.kk.zet());
            sb.Append((string)g.kk.zeu());
            sb.Append((string)g.kk.ascx());
            sb.Append((string)g.kk.ascy());
            sb.Append((string)g.kk.zez());
            if (spc_code != -1)
            {
                sb.Append((string)g.kk.zfa());
            }

            sb.Append((string)g.kk.ascz());
            sb.Append((string)g.kk.zfb());
            sb.Append((string)g.kk.zfc());
            sb.Append((string)g.kk.asda());
            sb.Append((string)g.kk.asdb());
            sb.Append((string)g.kk.asdc());

            sb.Append((string)g.kk.asdd() + Conversions.ToString(kvt) + (string)g.kk.asde());
            sb.Append((string)g.kk.asdf());
            sb.Append((string)g.kk.asdg() + Conversions.ToString(kvt) + (string)g.kk.asdh());
            sb.Append((string)g.kk.asdi());
            sb.Append((string)g.kk.asdj() + Conversions.ToString(kvt) + (string)g.kk.asdk());
            sb.Append((string)g.kk.asdl());
            sb.Append((string)g.kk.asdm());
            sb.Append((string)g.kk.asdn());
            sb.Append((string)g.kk.zfe());
            sb.Append((string)g.kk.zfg());
            sb.Append((string)g.kk.zff());

            // '@2017/4/26　今回追加
            sb.Append((string)g.kk.asdo());
            sb.Append((string)g.kk.asdp());


            sb.Append((string)g.kk.yos() + w.ac.TBL_SPEC_DETAIL + (string)g.kk.zhv());
            sb.Append((string)g.kk.you() + w.ac.TBL_SPEC + (string)g.kk.zhu());
            sb.Append((string)g.kk.aaon());
            if (spc_code == -1) // ''会計一時保存データの順番
            {
                sb.Append((string)g.kk.aaqe() + kuc.mf + (string)g.kk.ydw());
            }
            else
            {
                sb.Append((string)g.kk.aaoo() + Conversions.ToString(spc_code)); // '会計確定時データの順序
            }

            sb.Append((string)g.kk.asdq());

            sb.Append((string)g.kk.asdr());
            sb.Append((string)g.kk.zge());
            sb.Append((string)g.kk.zgf());
            sb.Append((string)g.kk.zen());
            sb.Append((string)g.kk.zes());
            sb.Append((string)g.kk.zet());
            sb.Append((string)g.kk.zeu());
            sb.Append((string)g.kk.zez());
            if (spc_code != -1)
            {
                sb.Append((string)g.kk.zfa());
            }

            sb.Append((string)g.kk.zfb());

            sb.Append((string)g.kk.zfc());
            sb.Append((string)g.kk.zfg());
            sb.Append((string)g.kk.zff());
            sb.Append((string)g.kk.zfe());
            sb.Append((string)g.kk.asds());

            return sb.ToString();
        }

        /// <summary>
        /// Replaces the report's OnOpen script with the two concatenated pieces, discarding any
        /// script it had before.
        /// </summary>
        private void setReportEvent(ref C1.C1Report.C1Report repo)
        {
            string opentext = "";
            opentext = opentext + (string)g.kk.alpx();
            opentext = opentext + (string)g.kk.alpy();
            repo.OnOpen = opentext;
        }

        /// <summary>
        /// Sets the Detail section's format script first, then passes the same report on to x.
        /// </summary>
        private void CreateReport(ref C1.C1Report.C1Report rpt)
        {
            sPaper_size(ref rpt);
            x(ref rpt);
        }

        /// <summary>
        /// Builds the Detail section's OnFormat script from kvt, kvp, and kvj both doubled and as
        /// is. Assigning it replaces any earlier script for that section.
        /// </summary>
        private void sPaper_size(ref C1.C1Report.C1Report rpt)
        {
            string opentext = "";
            opentext = opentext + (string)g.kk.alpo() + Conversions.ToString(kvt) + (string)g.kk.alpp();
            opentext = opentext + (string)g.kk.alpq() + Conversions.ToString(kvj * 2d) + (string)g.kk.ypq();
            opentext = opentext + (string)g.kk.alpr() + Conversions.ToString(kvp) + (string)g.kk.ypq();
            opentext = opentext + (string)g.kk.alps();
            opentext = opentext + (string)g.kk.alpt() + Conversions.ToString(kvj * 2d) + (string)g.kk.ypq();
            opentext = opentext + (string)g.kk.alpu();
            opentext = opentext + (string)g.kk.aixk();
            opentext = opentext + (string)g.kk.alpq() + Conversions.ToString(kvj) + (string)g.kk.ypq();
            opentext = opentext + (string)g.kk.alpv();
            opentext = opentext + (string)g.kk.alpw();
            opentext = opentext + (string)g.kk.alpt() + Conversions.ToString(kvj) + (string)g.kk.ypq();
            opentext = opentext + (string)g.kk.aixm();
            rpt.Sections.Detail.OnFormat = opentext;
        }

        /// <summary>
        /// Hides six fields unconditionally, then lays out the totals block depending on whether a
        /// discount exists. The amounts come from _detailSubtotal, _discountAmount, kss and ksq as
        /// they stand, so those values need to be final before this runs.
        /// </summary>
        private void sReceiptAdjust(ref C1.C1Report.C1Report rpt)
        {
            Color CLR_Sansyou = w.ClinicSettings.GetHighlightColor();
            var fields = rpt.Fields;
            fields[(string)g.kk.almn()].Visible = false;
            fields[(string)g.kk.almo()].Visible = false;
            fields[(string)g.kk.almp()].Visible = false;
            fields[(string)g.kk.almq()].Visible = false;

            // ''割引の計算はしない。税込み請求に合わせる文言を修正　@2017/9/16
            fields[(string)g.kk.almr()].Visible = false;
            fields[(string)g.kk.alms()].Visible = false;
            // Without a discount, only one label and value pair is shown: almx and almy with the
            // subtotal. The same two fields carry the net line when there is a discount.
            if (_discountAmount == 0)
            {
                fields[(string)g.kk.almt()].Visible = false;
                fields[(string)g.kk.almu()].Visible = false;
                fields[(string)g.kk.almv()].Visible = false;
                fields[(string)g.kk.almw()].Visible = false;
                fields[(string)g.kk.almx()].Visible = true;
                fields[(string)g.kk.almx()].Value = g.kk.alna();
                fields[(string)g.kk.almy()].Visible = true;
                fields[(string)g.kk.almy()].ForeColor = Color.Black;
                fields[(string)g.kk.almy()].Value = _detailSubtotal.ToString((string)g.kk.yie());
            }
            else
            {
                fields[(string)g.kk.almt()].Visible = true;
                fields[(string)g.kk.almt()].Value = g.kk.alna();
                fields[(string)g.kk.almu()].Visible = true;
                fields[(string)g.kk.almu()].ForeColor = Color.Black;
                fields[(string)g.kk.almu()].Value = _detailSubtotal.ToString((string)g.kk.yie());
                fields[(string)g.kk.almv()].Visible = true;
                fields[(string)g.kk.almv()].Value = g.kk.yjk();
                fields[(string)g.kk.almw()].Visible = true;
                fields[(string)g.kk.almw()].ForeColor = CLR_Sansyou;
                // The discount appears in the highlight color, with the yif piece as a prefix.
                fields[(string)g.kk.almw()].Value = (string)g.kk.yif() + _discountAmount.ToString((string)g.kk.yie());

                fields[(string)g.kk.almx()].Visible = true;
                fields[(string)g.kk.almx()].Value = g.kk.yjo();
                fields[(string)g.kk.almy()].Visible = true;
                fields[(string)g.kk.almy()].ForeColor = Color.Black;
                // Net line: a subtotal of 12000 with a discount of 1500 shows 10500.
                fields[(string)g.kk.almy()].Value = (decimal.Subtract(_detailSubtotal, new decimal(_discountAmount))).ToString((string)g.kk.yie());
            }

            // These two pairs are shown in both cases, with kss and ksq in the same display
            // format.
            fields[(string)g.kk.almz()].Visible = true;
            fields[(string)g.kk.almz()].Value = g.kk.yjq();
            fields[(string)g.kk.alnb()].Visible = true;
            fields[(string)g.kk.alnb()].Value = kss.ToString((string)g.kk.yie());
            fields[(string)g.kk.alnc()].Visible = true;
            fields[(string)g.kk.alnc()].Value = g.kk.alnd();
            fields[(string)g.kk.alne()].Visible = true;
            fields[(string)g.kk.alne()].Value = ksq.ToString((string)g.kk.yie());
        }
    }
}
