/*
 * Builds a dialog for one exam record of a pet, in insert mode for a new exam on a given date or
 * in update mode for an existing record. Every constructor first hooks the Load handler and clears
 * the public result fields, then builds the controls and sets the window title. The insert
 * constructor keeps only the date. The two update constructors fill m_fk_dataset, either from a
 * passed value or field by field from a data row.
 */
using System;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogFilariaExamAdd : global::System.Windows.Forms.Form
    {
        public int fila_kensa_id;
        private int pet_id;
        /// <summary>
        /// m_qdl_mode holds one of these two values; each constructor sets its final mode as its
        /// last step.
        /// </summary>
        private static readonly int INSERT_MODE = 0;
        private static readonly int UPDATE_MODE = 1;
        private int m_qdl_mode;

        /// <summary>
        /// These public fields start as false or empty in every constructor, so a caller sees no
        /// registration and no results unless other code sets them.
        /// </summary>
        public bool m_is_regist;
        public bool is_edited;
        public string m_fila_exam_date;
        public string result_mf;
        public string result_antigen;
        public string result_outorder;
        internal DataSet_FilaExam m_fk_dataset;
        /// <summary>
        /// Starts as null, with is_getOldFilaResultData false, in every constructor.
        /// </summary>
        internal DataRow getOldFilaResultData;
        internal bool is_getOldFilaResultData;

        // 新規作成モードで画面表示
        public DialogFilariaExamAdd(int pet_id, string fila_exam_date)
        {
            Load += new global::System.EventHandler(DialogFilariaExamAdd_Load);

            m_qdl_mode = INSERT_MODE;

            this.m_is_regist = false;
            this.is_edited = false;
            this.m_fila_exam_date = "";
            this.result_mf = "";
            this.result_antigen = "";
            this.result_outorder = "";
            this.getOldFilaResultData = null;
            this.is_getOldFilaResultData = false;

            // Creating the controls here also runs the designer's control property setters, which
            // attach btn_add_Click, btn_cancel_Click, btn_edit_Click and lbl_fk_date_TextChanged.
            InitializeComponent();

            this.Text = My.Resources.Resources.title_fila_exam;
            this.pet_id = pet_id;

            m_fila_exam_date = fila_exam_date;
            m_qdl_mode = INSERT_MODE;
        }

        // 既存作成モードで画面表示
        public DialogFilariaExamAdd(int pet_id, DataSet_FilaExam fk_dataset)
        {
            Load += new global::System.EventHandler(DialogFilariaExamAdd_Load);

            m_qdl_mode = INSERT_MODE;

            this.m_is_regist = false;
            this.is_edited = false;
            this.m_fila_exam_date = "";
            this.result_mf = "";
            this.result_antigen = "";
            this.result_outorder = "";
            this.getOldFilaResultData = null;
            this.is_getOldFilaResultData = false;

            InitializeComponent();

            // Existing records use the old-exam title; the insert constructor uses
            // title_fila_exam.
            this.Text = My.Resources.Resources.title_fila_exam_old;
            this.pet_id = pet_id;

            // The dialog's date comes from the passed record, not from a separate argument.
            m_fila_exam_date = fk_dataset.fila_exam_date;
            m_fk_dataset = fk_dataset;
            m_qdl_mode = UPDATE_MODE;
        }

        // 既存データ行から画面表示
        internal DialogFilariaExamAdd(int pet_id, DataRow fk_row)
        {
            Load += new global::System.EventHandler(DialogFilariaExamAdd_Load);

            m_qdl_mode = INSERT_MODE;

            this.m_is_regist = false;
            this.is_edited = false;
            this.m_fila_exam_date = "";
            this.result_mf = "";
            this.result_antigen = "";
            this.result_outorder = "";
            this.getOldFilaResultData = null;
            this.is_getOldFilaResultData = false;

            InitializeComponent();

            this.Text = My.Resources.Resources.title_fila_exam_old;
            this.pet_id = pet_id;

            // The remaining columns are converted directly; a row must supply them all.
            m_fila_exam_date = Conversions.ToString(fk_row["fila_exam_date"]);
            m_fk_dataset = default(DataSet_FilaExam);
            m_fk_dataset.fila_kensa_id = Conversions.ToInteger(fk_row["fila_kensa_id"]);
            m_fk_dataset.fila_exam_date = m_fila_exam_date;
            m_fk_dataset.is_mf = Conversions.ToBoolean(fk_row["is_mf"]);
            m_fk_dataset.is_antigen = Conversions.ToBoolean(fk_row["is_antigen"]);
            m_fk_dataset.is_outer = Conversions.ToBoolean(fk_row["is_outer"]);
            m_fk_dataset.result = Conversions.ToString(fk_row["result"]);
            m_fk_dataset.fk_update = Conversions.ToString(fk_row["fk_update"]);
            m_fk_dataset.is_ver2 = Conversions.ToBoolean(fk_row["is_ver2"]);
            // The three per-test result columns may be DBNull; each becomes "" instead of being
            // converted.
            m_fk_dataset.result_mf = Information.IsDBNull(fk_row["result_mf"]) ? "" : Conversions.ToString(fk_row["result_mf"]);
            m_fk_dataset.result_antigen = Information.IsDBNull(fk_row["result_antigen"]) ? "" : Conversions.ToString(fk_row["result_antigen"]);
            m_fk_dataset.result_outer = Information.IsDBNull(fk_row["result_outer"]) ? "" : Conversions.ToString(fk_row["result_outer"]);
            m_qdl_mode = UPDATE_MODE;
        }

        /// <summary>
        /// Closing here leaves m_is_regist false.
        /// </summary>
        private void btn_cancel_Click(object sender, global::System.EventArgs e)
        {
            this.Close();
        }
    }
}
