/*
 * Collects either a new customer, given by number and family and first name, or an existing
 * customer looked up by number, together with up to five pet names, and hands them back through
 * public fields once OK succeeds. The constructor flag picks the mode. In existing mode, every
 * edit of the number box queries the customer table and keeps the matched id in customer_id. In
 * new mode, helper buttons fill the number box with the next free number or with one picked from a
 * list of up to 20 unused numbers. btn_ok_Click validates the current mode's inputs and sets
 * DialogResult to OK only when they pass.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using System.Data.SqlClient;
using System.Drawing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    using w = global::w.ClinicSettings;
    using g = PetCrew7.Functions.Constants;
    public partial class DialogVisitorAddCustPet : Form
    {

        /// <summary>
        /// Taken from the constructor's is_addcust. True makes btn_ok_Click read the new-customer
        /// number and name boxes; false makes it require a customer found by lookup.
        /// </summary>
        private bool GuardarHanndle;

        /// <summary>
        /// An empty value means no active customer matched the entered number, and btn_ok_Click
        /// then refuses to close in existing mode.
        /// </summary>
        public string customer_id;
        public string cust_no;
        public String cust_name_family;
        public String cust_name_first;
        /// <summary>
        /// Rebuilt on every OK click, so it only reflects the dialog's final state once
        /// DialogResult is OK.
        /// </summary>
        public List<string> pet_name_list;
        public DialogVisitorAddCustPet(bool is_addcust)
        {
            Load += new EventHandler(DialogVisitorAddCustPet_Load);
            Shown += new EventHandler(DialogVisitorAddCustPet_Shown);
            customer_id = "";
            pet_name_list = new List<string>();
            InitializeComponent();

            GuardarHanndle = is_addcust;
        }


        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// Runs on every keystroke and only queries once the text is numeric and exactly the
        /// configured number of digits. For example, with 5 digits, "00123" is looked up, while
        /// "0012" or "00-12" clears the name and id and shows a digit warning.
        /// </summary>
        private void tbx_cust_no_input_TextChanged(object sender, EventArgs e)
        {

            var textbox = (TextBox)sender;

            //数字だけ、なおかつ、決められた桁数の場合、DBから引いてくる
            if (Information.IsNumeric(textbox.Text) && textbox.TextLength == w.GetCustNoDigit())
            {
                var sNumber = textbox.Text;
                var sSearchSql = "SELECT " + g.TBL_CUSTDATA + ".customer_id,";
                sSearchSql = sSearchSql + g.TBL_CUSTDATA + ".customer_no," + g.TBL_CUSTDATA + ".name_family," + g.TBL_CUSTDATA + ".name_first FROM "  + g.TBL_CUSTDATA + " WHERE " + "customer_no = @customer_no";
                sSearchSql = sSearchSql + " AND " + g.TBL_CUSTDATA + ".disabled = 'FALSE'";
                // The number is passed as the @customer_no parameter and disabled customers are
                // excluded; if several rows match, only the first is used.
                var dataSet = new SqlDataAdapter(sSearchSql, g.Conn);
                dataSet.SelectCommand.Parameters.AddWithValue("@customer_no", sNumber);
                var dtbl = new DataTable() ;
                dataSet.Fill(dtbl);

                //1件ヒットした場合、ヒットした件数が１つなら
                if (dtbl.Rows.Count > 0)
                {
                    var row = dtbl.Rows[0];

                    //飼主の苗字と名前をスペースでつないで表示する
                    lbl_cust_name.Text = Conversions.ToString(row[g.TBL_CUST_NAME_FAMILY]) + g.SPACE + Conversions.ToString(row[g.TBL_CUST_NAME_FIRST]);

                    // customer_id holds the last matched id. A later miss or wrong-length entry
                    // clears it along with the name label.
                    customer_id = Conversions.ToString(row[g.TBCUSTID]);
                    lbl_warn_cust_no_notexist.Visible = false;
                }
                else
                {
                    //0件の場合は姓名のTBには何もうつさない
                    lbl_cust_name.Text = "";
                    customer_id = "";

                    //存在しない飼い主番号が入力された飼主名のところに表示
                    lbl_warn_cust_no_notexist.Text = g.CUST_NO_NOTEXIST;
                    lbl_warn_cust_no_notexist.Visible = true;
                }
            }
            else
            {
                //ハイフン等がまじっていたら飼い主名には何もうつさない
                lbl_cust_name.Text = "";
                customer_id = "";

                //飼い主番号が決められた桁数じゃなかったら飼い主名のところに警告をうつす
                lbl_warn_cust_no_notexist.Text = Conversions.ToString(w.GetCustNoDigit()) + g.CUST_NO_WRONG_DIGIT;
                lbl_warn_cust_no_notexist.Visible = true;
            }
        }

        /// <summary>
        /// Always returns an empty string.
        /// </summary>
        private string written_country_number()
        {
            var sNum = "";

            return sNum;
        }
        private void lbx_blank_customer_no_DoubleClick(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Shows the next-number label only while its text equals g.NUMBER.
        /// </summary>
        private void tbx_physicalcard_input_KeyUp(object sender, KeyEventArgs e)
        {
            var textbox = (TextBox)sender;
            if (Operators.CompareString(lbl_next_cust_no.Text, g.NUMBER, false) == 0)
            {
                lbl_next_cust_no.Visible = true;
            }
            else
            {
                lbl_next_cust_no.Visible = false;
            }
        }

        /// <summary>
        /// Toggles the warning label's visibility by comparing its current text with g.NUMBER.
        /// </summary>
        private void tbx_customer_no_TextChanged(object sender, EventArgs e)
        {

            var textbox = (TextBox)sender;

            if (Operators.CompareString(lbl_warn_cust_no_notexist.Text, g.NUMBER, false) == 0)
            {
                lbl_warn_cust_no_notexist.Visible = true;
            }
            else
            {
                lbl_warn_cust_no_notexist.Visible = false;
            }
        }
        /// <summary>
        /// Always returns an empty string.
        /// </summary>
        private string get_cust_name()
        {
            string customer_name = "";
            return customer_name;
        }

        /// <summary>
        /// Copies the picked unused number into the new-customer number box.
        /// </summary>
        private void lbx_blank_customer_no_SelectedIndexChanged(object sender, EventArgs e)
        {
            tbx_customer_no.Text = lbx_blank_customer_no.SelectedItem.ToString();
        }

        private void tbx_blank_no_start_TextChanged(object sender, EventArgs e)
        {
        }

        private void tbx_custname_family_TextChanged(object sender, EventArgs e)
        {
        }

        private void updown_pet_count_ValueChanged(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Every pet box shares this handler, and each call recolours all five panels. A panel is
        /// darkened when its box holds matching text. Panels 2 to 5 are reset to grey only when
        /// they fall within the pet count. For example, with a count of 2, clearing tbx_pet3 leaves
        /// pnl_pet3 with whatever colour it had before.
        /// </summary>
        private void textbox_TextChanged(object sender, EventArgs e)
        {

            if (tbx_pet1.TextLength != 0 && g.IsMatch(tbx_pet1.Text))
            {
                pnl_pet1.BackColor = Color.FromArgb(170, 0, 0, 0);
            }
            else
            {
                pnl_pet1.BackColor = Color.FromArgb(167, 167, 167);
            }

            if (tbx_pet2.TextLength != 0 && g.IsMatch(tbx_pet2.Text))
            {
                pnl_pet2.BackColor = Color.FromArgb(170, 0, 0, 0);
            }
            else if (updown_pet_count.Value >= 2)
            {
                pnl_pet2.BackColor = Color.FromArgb(167, 167, 167);
            }

            if (tbx_pet3.TextLength != 0 && g.IsMatch(tbx_pet3.Text))
            {
                pnl_pet3.BackColor = Color.FromArgb(170, 0, 0, 0);
            }
            else if (updown_pet_count.Value >= 3)
            {
                pnl_pet3.BackColor = Color.FromArgb(167, 167, 167);
            }

            if (tbx_pet4.TextLength != 0 && g.IsMatch(tbx_pet4.Text))
            {
                pnl_pet4.BackColor = Color.FromArgb(170, 0, 0, 0);
            }
            else if (updown_pet_count.Value >= 4)
            {
                pnl_pet4.BackColor = Color.FromArgb(167, 167, 167);
            }

            //文字数が０文字じゃなかったら、true
            if (tbx_pet5.TextLength != 0 && g.IsMatch(tbx_pet5.Text))
            {
                pnl_pet5.BackColor = Color.FromArgb(170, 0, 0, 0);
            }
            else if (updown_pet_count.Value >= 5)
            {
                pnl_pet5.BackColor = Color.FromArgb(167, 167, 167);
            }
        }

        //次の空き番号
        private void btn_nextnumber_Click(object sender, EventArgs e)
        {
            // Left-pads the returned number to the configured digit count. For example, "42" with
            // 5 digits becomes "00042".
            tbx_customer_no.Text = global::w.dll_GetNextCustNo.get_next_cust_no_to_able().PadLeft(w.GetCustNoDigit(), '0');
        }

        //指定の番号から空いている番号を並べる
        private void btn_rangesave_Click(object sender, EventArgs e)
        {
            long start;
            // Full-width characters are narrowed first, so full-width digits still parse. Text
            // that cannot be parsed starts the scan at 1.
            ListBlankCustNo(long.TryParse(Strings.StrConv(tbx_blank_no_start.Text.Trim(), VbStrConv.Narrow, 0), out start) ? start : 1);
        }

        //並べた番号の続きから探す
        private void btn_searchagain_Click(object sender, EventArgs e)
        {
            // Continues just after the last listed number. An empty list, or an unparsable last
            // item, leaves last at 0, so the scan starts at 1.
            long last = 0;
            if (lbx_blank_customer_no.Items.Count > 0)
            {
                long.TryParse(Conversions.ToString(lbx_blank_customer_no.Items[lbx_blank_customer_no.Items.Count - 1]), out last);
            }
            ListBlankCustNo(last + 1);
        }

        //使われていない飼主番号を20件まで
        private void ListBlankCustNo(long start)
        {
            lbx_blank_customer_no.Items.Clear();
            int digit = w.GetCustNoDigit();
            for (long no = Math.Max(start, 1); lbx_blank_customer_no.Items.Count < 20 && no.ToString().Length <= digit; no++)
            {
                string custNo = no.ToString().PadLeft(digit, '0');
                if (!global::w.EtcFunction.ExistsCustNo(custNo))
                {
                    lbx_blank_customer_no.Items.Add(custNo);
                }
            }
        }


        /// <summary>
        /// Attached to both number boxes. When the whole text equals one specific constant, it is
        /// replaced by its paired constant, with the pair chosen by whether the number length is 5.
        /// The caret is then moved to the end so typing continues after the replacement.
        /// </summary>
        private void tbx_customer_no_KeyUp(object sender, KeyEventArgs e)
        {

            //読み込んだ飼主番号がこっくあんらしくなかったら、修正を加える(14440)
            var textbox = (TextBox)sender;
            if (w.GetCustNoDigit() == 5)
            {
                if (textbox.Text.Equals(g.COUNTRY_NUM_DEUTSCH))
                {
                    textbox.Text = g.COUNTRY_NUM_DEUTSCH_MATCH;
                    textbox.SelectionStart = textbox.Text.Length;
                }
            }
            else
            {
                if (textbox.Text.Equals(g.COUNTRY_NUM_KOKUASN))
                {
                    textbox.Text = g.COUNTRY_NUM_KOKUASN_MATCH;
                    textbox.SelectionStart = textbox.Text.Length;
                }
            }
        }

        private void DialogVisitorAddCustPet_Click(object sender, EventArgs e)
        {
        }

        //新規なら番号と姓名、既存なら番号で見つけた飼主と、名前の入ったペットを呼び出し元へ返す
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // Only the first updown_pet_count boxes are read. Names that fail g.IsMatch are
            // skipped, and IsMatch is tested on the untrimmed text.
            pet_name_list = new List<string>();
            TextBox[] pets = { tbx_pet1, tbx_pet2, tbx_pet3, tbx_pet4, tbx_pet5 };
            for (int i = 0; i < updown_pet_count.Value; i++)
            {
                if (g.IsMatch(pets[i].Text))
                {
                    pet_name_list.Add(pets[i].Text.Trim());
                }
            }
            // New customer: the number must be numeric and the family name non-empty, while the
            // first name may be blank. Returning here keeps the dialog open.
            if (GuardarHanndle)
            {
                cust_no = tbx_customer_no.Text.Trim();
                cust_name_family = tbx_custname_family.Text.Trim();
                cust_name_first = tbx_custname_first.Text.Trim();
                lbl_warn_cust_no_digit.Visible = !Information.IsNumeric(cust_no);
                if (lbl_warn_cust_no_digit.Visible || cust_name_family == "")
                {
                    return;
                }
            }
            else
            {
                // Existing customer: relies on customer_id having been set by the lookup in
                // tbx_cust_no_input_TextChanged.
                cust_no = tbx_cust_no_input.Text.Trim();
                if (customer_id == "")
                {
                    lbl_warn_cust_no_notexist.Visible = true;
                    return;
                }
            }
            // Both modes need at least one accepted pet name; otherwise focus moves to the first
            // pet box and the dialog stays open.
            if (pet_name_list.Count == 0)
            {
                tbx_pet1.Focus();
                return;
            }
            DialogResult = System.Windows.Forms.DialogResult.OK;
            Close();
        }

    }
}
