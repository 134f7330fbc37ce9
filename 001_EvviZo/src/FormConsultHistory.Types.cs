/*
 * Part of the consultation history form: it declares its delegates, the record-kind enum and two
 * helpers that query SQL Server. GetHistoryItemCount reads one history row for an id and key and
 * counts the separated entries in one column. GetExamItemName maps an exam code to a display name.
 * For the user-defined blood exam codes it looks the name up in a master table on a second
 * connection. The SQL text, column names and codes all come from kk calls.
 */
using System;
using System.Data.SqlClient;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.Data;
using w;
using g;
using C1.Win.C1Chart;

namespace EvviZo
{
    partial class FormConsultHistory
    {
        public delegate void DispThumbnailDelegate(object obj);
        public delegate void FormHidingEventHandler(object sender, EventArgs e);

        // 診療記録の種類
        internal enum ConsultTypeEnum
        {
            /// <summary>
            /// Values are explicit and consecutive, from 0 to 16.
            /// </summary>
            SOAP = 0,
            MedicalMemo = 1,
            Treat = 2,
            BloodExam = 3,
            FilaExam = 4,
            NekoExam = 5,
            NyoExam = 6,
            BenExam = 7,
            EtcExam = 8,
            Vac = 9,
            Fila = 10,
            Nomi = 11,
            Kyoken = 12,
            Schema = 13,
            Pdf = 14,
            Img = 15,
            Movie = 16
        }

        // 診療履歴に登録された項目数を取得する
        private int GetHistoryItemCount(string key, int id)
        {
            int count = 0;
            // The id and key are concatenated directly into the SQL text.
            string sql = (string)kk.ypv() + ac.TBL_CONSULT_HISTORY + (string)kk.ypz() + id.ToString()
                + (string)kk.amzw() + key + (string)kk.ydw();
            SqlDataAdapter adapter = new SqlDataAdapter(sql, ac.ConnectionString1);
            DataTable table = new DataTable();
            adapter.Fill(table);
            // No matching row leaves count at 0, and only the first row is read.
            if (table.Rows.Count != 0)
            {
                DataRow row = table.Rows[0];
                string column = (string)kk.anwo();
                if (!(row[column] is DBNull))
                {
                    // Counts entries by splitting on the separator; a value holding two separators
                    // gives 3, and an empty string still gives 1 because Split returns one empty
                    // element.
                    count = Convert.ToString(row[column]).Split(new string[] { (string)kk.ypl() }, StringSplitOptions.None).Length;
                }
                else
                {
                    count = 0;
                }
            }
            return count;
        }

        // 検査項目名を取得する
        private string GetExamItemName(string code)
        {
            string name = "";
            // Codes matched by no branch fall through and return an empty string.
            if (code == (string)kk.agzi())
            {
                name = (string)kk.agzj();
            }
            else if (code == (string)kk.agzk())
            {
                name = (string)kk.agzl();
            }
            else if (code == (string)kk.agzm())
            {
                name = (string)kk.agzn();
            }
            else if (code == (string)kk.agzo())
            {
                name = (string)kk.agzp();
            }
            else if (code == (string)kk.agzq())
            {
                name = (string)kk.agzr();
            }
            else if (code == (string)kk.agzs())
            {
                name = (string)kk.agzt();
            }
            else if (code == (string)kk.agzu() || code == (string)kk.agzw()
                || code == (string)kk.agzy() || code == (string)kk.ahaa())
            {
                // ユーザー定義の血液検査項目
                string itemNo = code.Replace((string)kk.aouz(), "");
                // Any failure is caught and leaves name empty, including a query with no rows,
                // where Rows[0] throws.
                try
                {
                    string sql = (string)kk.aova() + ac.MST_BLOOD_EXAM_USER + (string)kk.aovb() + itemNo + (string)kk.yqa();
                    // Master data comes through ConnectionString2, while the history count uses
                    // ConnectionString1.
                    SqlDataAdapter adapter = new SqlDataAdapter(sql, ac.ConnectionString2);
                    DataTable table = new DataTable();
                    adapter.Fill(table);
                    name = Convert.ToString(table.Rows[0][0]);
                }
                catch (Exception)
                {
                }
            }
            return name;
        }

    }
}
