/*
 * Dialog form that works on one DataRow passed to its constructor. It exposes new_consult_date and
 * is_changed as internal fields, lets the user cancel, intercepts the Enter key in the destination
 * date box, paints extra text on the today button, and uses CheckRelatedData to ask the database
 * whether records tied to the row exist. The row is stored only after InitializeComponent returns,
 * so any code that reads _row must run after construction. All database steps in CheckRelatedData
 * share one connection and one command.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Common = w.ac;

namespace EvviZo
{
    public partial class DialogConsultImg_DateChange
    {
        /// <summary>
        /// Row supplied by the caller; CheckRelatedData reads an integer key, a kind text and a
        /// second integer from it.
        /// </summary>
        private DataRow _row;
        internal string new_consult_date;
        internal bool is_changed;
        private string _enter_text;

        /// <summary>
        /// Every field is reset to its default and the Load and Shown handlers are hooked before
        /// the controls are built; the row is kept last.
        /// </summary>
        public DialogConsultImg_DateChange(DataRow row)
        {
            Load += DialogConsultImg_DateChange_Load;
            Shown += DialogConsultImg_DateChange_Shown;
            _row = null;
            new_consult_date = "";
            is_changed = false;
            _enter_text = "";
            InitializeComponent();
            _row = row;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // On a form shown with ShowDialog, setting DialogResult closes it and hands Cancel
            // back to the caller.
            DialogResult = DialogResult.Cancel;
        }

        private void tbx_consult_date_dest_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Enter is marked handled so the text box does not act on it, and a key sequence is
            // sent through SendKeys in its place.
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                SendKeys.Send("");
            }
        }

        private void btn_today_Paint(object sender, PaintEventArgs e)
        {
            // Draws text on top of the normal button face, in black, at offset (2, 1), using the
            // button's own font.
            e.Graphics.DrawString("", ((Button)sender).Font, Brushes.Black, 2f, 1f);
        }

        /// <summary>
        /// Returns true as soon as one check finds related data. It checks for a non-empty history
        /// value first, then for a count above zero in the first table, and otherwise for a count
        /// in the second table. Any exception, including Rows[0] on an empty history result, leaves
        /// the result false.
        /// </summary>
        private bool CheckRelatedData()
        {
            bool is_exists = false;
            try
            {
                int consult_no = Conversions.ToInteger(_row[""]);
                using (SqlConnection con = new SqlConnection(Common.CONNECTION_STRING))
                {
                    con.Open();
                    SqlCommand cmd = con.CreateCommand();

                    cmd.CommandText = "" + Common.TBL_CONSULT_HISTORY + "" + Conversions.ToString(consult_no) + "";
                    DataTable dt = new DataTable();
                    dt.Load(cmd.ExecuteReader());

                    object history_value = dt.Rows[0][""];
                    // DBNull is treated as empty text, so only a non-empty value counts as
                    // existing history.
                    string history_text = !Information.IsDBNull(history_value) ? Conversions.ToString(history_value) : "";
                    if (Operators.CompareString(history_text, "", false) != 0)
                    {
                        is_exists = true;
                    }
                    if (is_exists)
                    {
                        return true;
                    }

                    string kind = Conversions.ToString(_row[""]);
                    int sub_no = Conversions.ToInteger(_row[""]);
                    string first_table;
                    string second_table;
                    string sub_condition;
                    // The kind value decides which image table is counted first, using the
                    // sub-number condition; the other table is counted by the key alone, and only
                    // when the first count is zero.
                    if (Operators.CompareString(kind, "", false) == 0)
                    {
                        first_table = Common.TBL_IMAGE_FILES;
                        second_table = Common.TBL_IMAGES;
                        sub_condition = "";
                    }
                    else
                    {
                        first_table = Common.TBL_IMAGES;
                        second_table = Common.TBL_IMAGE_FILES;
                        sub_condition = "";
                    }

                    cmd.CommandText = "" + first_table + "" + Conversions.ToString(consult_no) + sub_condition + Conversions.ToString(sub_no) + "";
                    // ExecuteScalar yields the first column of the first row; a count of 3, for
                    // example, sets the flag and skips the second query.
                    if (Conversions.ToInteger(cmd.ExecuteScalar()) > 0)
                    {
                        is_exists = true;
                    }
                    else
                    {
                        cmd.CommandText = "" + second_table + "" + Conversions.ToString(consult_no) + "";
                        is_exists = Conversions.ToInteger(cmd.ExecuteScalar()) > 0;
                    }
                }
            }
            catch (Exception)
            {
            }
            return is_exists;
        }
    }
}
