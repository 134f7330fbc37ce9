/*
 * Holds one record's values in plain fields; the constructor sets every string field except a to
 * an empty string and gives kensa_datalist a new empty list, so those start non-null.
 */
using System.Collections.Generic;
namespace EvviZo
{
    public class DataSet_Kensa
    {
        public int kensa_id;
        public string kensa_date;
        public string kensa_time;
        public string kensa_age;
        /// <summary>
        /// Like kensa_id, starts at 0 until assigned.
        /// </summary>
        public int kensa_eval_id;
        public string kensa_eval;
        public string kensa_finding;
        public string kensa_comment;
        /// <summary>
        /// Not set by the constructor, so it stays null until assigned.
        /// </summary>
        public string[] kensa_sp1_8;
        public List<string> kensa_datalist;
        public string kensa_typical_category;

        internal string kensa_typical_id;
        // The key of the saved blood-test record (its row's key column), read back when an edit is saved.
        internal string a;
        public DataSet_Kensa()
        {
            kensa_date = "";
            kensa_time = "";
            kensa_age = "";
            kensa_eval = "";
            kensa_finding = "";
            kensa_comment = "";
            kensa_datalist = new List<string>();
            kensa_typical_category = "";
            kensa_typical_id = "";
        }
    }
}
