/*
 * Declares a stream-format enum in the zlib namespace and, in EvviZo, plain value structs that
 * each carry one record's fields. The exam structs pair their own id with history_id; the others
 * hold a consult comment and a to-do entry. Date fields are typed string, so parsing happens
 * wherever they are read.
 */
namespace Ionic.Zlib {

    /// <summary>
    /// Members carry explicit consecutive values, so stored or compared numbers depend on these
    /// staying fixed.
    /// </summary>
    internal enum ZlibStreamFlavor { ZLIB = 1950, DEFLATE = 1951, GZIP = 1952 }
}
namespace EvviZo {

    /// <summary>
    /// As a struct it is copied on assignment, so editing a copy leaves the stored record
    /// unchanged.
    /// </summary>
    internal struct DataSet_BenExam {
        internal int ben_kensa_id;
        internal int history_id;
        internal string ben_exam_date;
        internal string parasite_1;
        internal string parasite_2;
        internal string digest;
        internal string ent_bact;
        internal string notes;
        internal bool is_abnormal;
        internal string parasite_1_co;
        internal string parasite_2_co;
        internal string digest_co;
        internal string ent_bact_co;
        internal string ben_update;
    }

    public struct DataSet_ConsultCommet {
        public int consult_id;
        public int history_id;
        public string comment_date;
        public int subject_idx;
        public string subject;
        public bool is_op;
        public bool is_anesthesia;
        public string anamnesis;
        public string comment;
        public bool is_update_lastvisit;
        /// <summary>
        /// Internal in a public struct, so code outside the assembly cannot read or set this field.
        /// </summary>
        internal string co_update;
    }

    public struct DataSet_FilaExam {
        public int fila_kensa_id;
        public int history_id;
        public string fila_exam_date;
        public bool is_mf;
        public bool is_antigen;
        public bool is_outer;
        public string result;
        public string fk_update;
        internal bool is_ver2;
        internal string result_mf;
        internal string result_antigen;
        internal string result_outer;
    }

    internal struct DataSet_NekoExam {
        internal int neko_kensa_id;
        internal int history_id;
        internal string neko_exam_date;
        internal string fiv;
        internal string felv;
        internal string fip;
        internal string neko_update;
    }

    public struct DataSet_ToDo {
        public int todo_id;
        public string date;
        public string content;
    }
}
