/*
 * Lets the user edit a consultation's treatment text, its list of prescription items and, when
 * m_use_account is set, its account details, and then saves them together. The constructors only
 * store the consult id, pet id, two record objects and a flag; the Load and Shown handlers they
 * register do the setup. The medicine master sits in m_dtMedicine and is re-filtered by
 * ApplyMedicineFilter whenever the search text, the efficacy combo box or the header sort changes.
 * Prescription items live in m_dtPsItems and appear in c1fg_prescription_list, where each item
 * takes two grid rows; styling, selection colouring and arrow-key handling all work in those
 * two-row pairs. Numbered prescription sets (1 to 3) are read into m_dtPsSet and written by
 * SavePsSet. btn_ok_Click uses one connection and one transaction: it gets a consult id if it has
 * none, then calls SaveTreatData, SavePsItems and, if needed, SaveAccount before committing.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogEkarteTreatAndPs : Form
    {
        /// <summary>
        /// Holds -1 when no consult row exists yet; btn_ok_Click then looks up or inserts one and
        /// uses the resulting id only for that save.
        /// </summary>
        private int m_consult_id;
        /// <summary>
        /// Pet id from the caller; it is escaped with EscapeSql wherever it is placed in command
        /// text.
        /// </summary>
        private string m_PetID;
        private global::w.CustomerRecord m_KarteBasicForm;
        /// <summary>
        /// Its member w is appended to the command text in SetFormTitle, LoadPsSetData, SavePsSet,
        /// LoadSpecData and the consult history queries, so this record must be non-null before any
        /// of them runs.
        /// </summary>
        private global::w.PetRecord m_ConsultBasicForm;
        /// <summary>
        /// Filled by LoadMedicineMaster; CaseSensitive is set, so Select filters on it compare
        /// strings with case.
        /// </summary>
        private DataTable m_dtMedicine;
        /// <summary>
        /// Starts null; SavePsItems and BuildPsSetItemsInsert read it sorted on one column and
        /// number the rows from 1 in that order.
        /// </summary>
        private DataTable m_dtPsItems;
        private int m_edit_index;
        /// <summary>
        /// Set only by the second constructor; stays null when the first one is used.
        /// </summary>
        private DataRow m_dr_editing;
        /// <summary>
        /// Account control used by btn_ok_Click, AddSpec and SaveAccount; those calls are only safe
        /// once it has been assigned.
        /// </summary>
        private UserCtrlEkarteAccount m_EkarteAccount;
        private UserCtrlEkarteItemList m_EkarteItemList;
        private int m_FromSpecflag;
        /// <summary>
        /// Caret position captured each time tbx_name validates.
        /// </summary>
        private Point m_point0;
        private int m_sort_col;
        private string m_efficacy_code;
        private DataRow m_dr_selected;
        /// <summary>
        /// Buttons drawn over prescription grid cells; c1fg_prescription_list_Paint repositions
        /// every one of them on each repaint.
        /// </summary>
        private List<CellButton> m_CellButtons;
        /// <summary>
        /// Loaded by LoadPsSetData; SavePsSet reads an existing set name from it and
        /// DialogEkartePsSetDel receives it as its data.
        /// </summary>
        private DataTable m_dtPsSet;
        private bool m_edit_mode;
        private DataTable m_dtLastPs;
        /// <summary>
        /// The prescription grid is shaded in blocks of four rows: two rows in m_RowOddColor and
        /// the next two in m_RowEvenColor. The selected two-row item is painted m_PairRowColor
        /// instead.
        /// </summary>
        private Color m_RowEvenColor;
        private Color m_RowOddColor;
        private Color m_PairRowColor;
        /// <summary>
        /// Current order of the medicine list; each header click toggles it between the Asc and
        /// Desc value for that column.
        /// </summary>
        private SortType m_now_sort_type;
        private Dictionary<int, int> m_Rows4Heghts;
        /// <summary>
        /// Both tables are created once here. DataTable.Load adds rows to what is already there, so
        /// repeated loads in LoadSpecData accumulate rows rather than replace them.
        /// </summary>
        private DataTable m_dt4Data;
        private DataTable m_dt4SpecData;
        /// <summary>
        /// When true, OK validates and saves the account as well, and Cancel always asks before
        /// closing.
        /// </summary>
        private bool m_use_account;
        /// <summary>
        /// Marks unsaved treatment edits; btn_cancel_Click includes it in its discard prompt.
        /// </summary>
        private bool m_treat_edited;
        private string m_param_label_caption;

        /// <summary>
        /// Resets every field to a default, builds the controls, then stores the arguments. The
        /// property setters in the designer partial attach each control's event handlers as
        /// InitializeComponent assigns the controls.
        /// </summary>
        internal DialogEkarteTreatAndPs(int consult_id, string petid, global::w.CustomerRecord KBI, global::w.PetRecord CBI, int from_flag)
        {
            // Load and Shown are hooked before the controls exist, which is fine because neither
            // event fires until the form is shown.
            Load += DialogEkarte_ShokaiPsTreat_Load;
            Shown += DialogEkarte_ShokaiPsTreat_Shown;
            this.m_consult_id = -1;
            this.m_PetID = "";
            this.m_KarteBasicForm = null;
            this.m_ConsultBasicForm = null;
            this.m_dtPsItems = null;
            this.m_edit_index = -1;
            this.m_dr_editing = null;
            this.m_EkarteAccount = null;
            this.m_EkarteItemList = null;
            this.m_FromSpecflag = 0;
            this.m_point0 = default(Point);
            this.m_sort_col = -1;
            this.m_efficacy_code = "";
            this.m_dr_selected = null;
            this.m_CellButtons = new List<CellButton>();
            this.m_dtPsSet = null;
            this.m_edit_mode = false;
            this.m_dtLastPs = null;
            this.m_RowEvenColor = Color.White;
            this.m_RowOddColor = global::w.ac.colorG1;
            this.m_PairRowColor = global::w.ac.colorG2;
            this.m_now_sort_type = SortType.DrugName_Asc;
            this.m_Rows4Heghts = new Dictionary<int, int>();
            this.m_dt4Data = new DataTable();
            this.m_dt4SpecData = new DataTable();
            this.m_use_account = false;
            this.m_treat_edited = false;
            this.m_param_label_caption = "";
            InitializeComponent();
            // The caller's values overwrite the defaults only after InitializeComponent, so
            // designer-time code never sees them.
            m_consult_id = consult_id;
            m_PetID = petid;
            m_KarteBasicForm = KBI;
            m_ConsultBasicForm = CBI;
            m_FromSpecflag = from_flag;
        }

        /// <summary>
        /// Same as the first constructor, but it also keeps the row to be edited in m_dr_editing.
        /// </summary>
        internal DialogEkarteTreatAndPs(int consult_id, string petid, global::w.CustomerRecord KBI, global::w.PetRecord CBI, int from_flag, DataRow dr_edit)
        {
            Load += DialogEkarte_ShokaiPsTreat_Load;
            Shown += DialogEkarte_ShokaiPsTreat_Shown;
            this.m_consult_id = -1;
            this.m_PetID = "";
            this.m_KarteBasicForm = null;
            this.m_ConsultBasicForm = null;
            this.m_dtPsItems = null;
            this.m_edit_index = -1;
            this.m_dr_editing = null;
            this.m_EkarteAccount = null;
            this.m_EkarteItemList = null;
            this.m_FromSpecflag = 0;
            this.m_point0 = default(Point);
            this.m_sort_col = -1;
            this.m_efficacy_code = "";
            this.m_dr_selected = null;
            this.m_CellButtons = new List<CellButton>();
            this.m_dtPsSet = null;
            this.m_edit_mode = false;
            this.m_dtLastPs = null;
            this.m_RowEvenColor = Color.White;
            this.m_RowOddColor = global::w.ac.colorG1;
            this.m_PairRowColor = global::w.ac.colorG2;
            this.m_now_sort_type = SortType.DrugName_Asc;
            this.m_Rows4Heghts = new Dictionary<int, int>();
            this.m_dt4Data = new DataTable();
            this.m_dt4SpecData = new DataTable();
            this.m_use_account = false;
            this.m_treat_edited = false;
            this.m_param_label_caption = "";
            InitializeComponent();
            m_consult_id = consult_id;
            m_PetID = petid;
            m_KarteBasicForm = KBI;
            m_ConsultBasicForm = CBI;
            m_FromSpecflag = from_flag;
            // This assignment is the only difference from the first constructor.
            m_dr_editing = dr_edit;
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL literal; for example
        /// a'b becomes a''b. Null is returned as null, and concatenation then treats it as an empty
        /// string.
        /// </summary>
        private static string EscapeSql(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// 患者情報からフォームのタイトルを作る
        /// </summary>
        private void SetFormTitle()
        {
            // Any failure (connection, query or conversion) is swallowed, and the window title
            // keeps whatever it had before.
            try
            {
                using (var sql_con = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    sql_con.Open();
                    var sql_cmd = sql_con.CreateCommand();
                    // The query is built by joining the strings returned by the g.kk calls, with
                    // w.ac.TBL_PETDATA, w.ac.TBL_CUSTDATA and m_ConsultBasicForm.w placed between
                    // them.
                    sql_cmd.CommandText = (string)global::g.kk.aydn();
                    sql_cmd.CommandText += (string)global::g.kk.zge();
                    sql_cmd.CommandText += (string)global::g.kk.zgf();
                    sql_cmd.CommandText += (string)global::g.kk.zgg();
                    sql_cmd.CommandText += (string)global::g.kk.aart();
                    sql_cmd.CommandText += (string)global::g.kk.aydo();
                    sql_cmd.CommandText += (string)global::g.kk.aekw();
                    sql_cmd.CommandText += (string)global::g.kk.yos() + global::w.ac.TBL_PETDATA + (string)global::g.kk.abho();
                    sql_cmd.CommandText += (string)global::g.kk.you() + global::w.ac.TBL_CUSTDATA + (string)global::g.kk.abah();
                    sql_cmd.CommandText += (string)global::g.kk.aydp();
                    sql_cmd.CommandText += (string)global::g.kk.aydq() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.ycw();
                    sql_cmd.CommandText += (string)global::g.kk.ated();
                    sql_cmd.CommandText += (string)global::g.kk.ajly();
                    sql_cmd.CommandText += (string)global::g.kk.afsj();
                    sql_cmd.CommandText += (string)global::g.kk.afsk();
                    sql_cmd.CommandText += (string)global::g.kk.yqa();

                    using (var dt = new DataTable())
                    {
                        // Only the first row of the result is used; an empty result takes the else
                        // branch below.
                        dt.Load(sql_cmd.ExecuteReader());
                        if (dt.Rows.Count > 0)
                        {
                            var dr = dt.Rows[0];
                            // Null text columns become "" and a null weight becomes zero. The sex
                            // column is converted without a null check, so a null there throws,
                            // and the outer catch leaves the title unchanged.
                            string pet_name = Information.IsDBNull(dr[(string)global::g.kk.yhn()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.yhn()]);
                            string cust_name = Information.IsDBNull(dr[(string)global::g.kk.zqk()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.zqk()]);
                            string kind_name = Information.IsDBNull(dr[(string)global::g.kk.yku()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.yku()]);
                            string type_name = Information.IsDBNull(dr[(string)global::g.kk.ykv()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.ykv()]);
                            decimal weight = Information.IsDBNull(dr[(string)global::g.kk.ylc()]) ? decimal.Zero : Conversions.ToDecimal(dr[(string)global::g.kk.ylc()]);
                            int sex = Conversions.ToInteger(dr[(string)global::g.kk.ykw()]);

                            string sex_name = "";
                            // Codes 1 to 4 each pick a fixed string; any other value leaves
                            // sex_name empty, so it is left out of info.
                            switch (sex)
                            {
                                case 1:
                                    sex_name = (string)global::g.kk.yds();
                                    break;
                                case 2:
                                    sex_name = (string)global::g.kk.abfo();
                                    break;
                                case 3:
                                    sex_name = (string)global::g.kk.zch();
                                    break;
                                case 4:
                                    sex_name = (string)global::g.kk.yex();
                                    break;
                            }

                            // An empty pet name is replaced by a fixed placeholder, so the title
                            // always has some name.
                            if (pet_name == "")
                                pet_name = (string)global::g.kk.aube();

                            // info is built from the non-empty parts in this order: kind, sex,
                            // type (with a prefix), then weight.
                            string info = "";
                            if (kind_name != "")
                                info += kind_name;
                            if (sex_name != "")
                                info += sex_name;
                            if (type_name != "")
                                info += (string)global::g.kk.yjy() + type_name;
                            // A weight below 1 is multiplied by 1000 and given a different suffix;
                            // for example 0.45 is shown as 450 and 3.2 stays 3.2, both through the
                            // same format string. Zero or negative weight is omitted.
                            if (weight > decimal.Zero)
                            {
                                if (weight < decimal.One)
                                    info += (string)global::g.kk.yly() + (weight * 1000m).ToString((string)global::g.kk.yfx()) + (string)global::g.kk.ahbh();
                                else
                                    info += (string)global::g.kk.yly() + weight.ToString((string)global::g.kk.yfx()) + (string)global::g.kk.yfw();
                            }

                            // The customer and pet names are always present; info is added between
                            // two more fixed pieces only when it is non-empty.
                            if (info == "")
                                this.Text = (string)global::g.kk.aydr() + cust_name + (string)global::g.kk.xtr() + pet_name;
                            else
                                this.Text = (string)global::g.kk.aydr() + cust_name + (string)global::g.kk.xtr() + pet_name + (string)global::g.kk.aelt() + info + (string)global::g.kk.aeoy();
                        }
                        else
                        {
                            // No matching row: the title becomes the same g.kk.anad() text that
                            // btn_ok_Click uses as its message prefix.
                            this.Text = (string)global::g.kk.anad();
                        }
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// With the account in use, both account checks must pass before the confirmation is even
        /// shown. A failed check returns silently and the dialog stays open.
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (m_use_account)
            {
                if (!m_EkarteAccount.CanEditSpec())
                    return;
                if (!m_EkarteAccount.CheckDetailCount())
                    return;
            }

            string msg = (string)global::g.kk.anad();
            if (m_use_account)
                msg += (string)global::g.kk.aydj();

            // The default button is the second one, so pressing Enter on the prompt does not save.
            if (MessageBox.Show(msg + (string)global::g.kk.aydk(), (string)global::g.kk.aydl(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                return;

            try
            {
                // One timestamp is formatted once, so every row written by this save gets the same
                // time value.
                string now_str = DateAndTime.Now.ToString((string)global::g.kk.zfl());
                using (var sql_con = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    sql_con.Open();
                    var sql_cmd = sql_con.CreateCommand();
                    // Every statement below runs on this one command and transaction. Leaving the
                    // using block without Commit closes the connection, and closing it rolls back
                    // the open transaction.
                    sql_cmd.Transaction = sql_con.BeginTransaction();

                    int consult_id = m_consult_id;
                    // No consult id yet: a first scalar query filtered on m_ConsultBasicForm.w and
                    // the escaped pet id is tested for a positive result. If positive, a second
                    // query with the same filter supplies the id. Otherwise the statement from
                    // BuildConsultHistoryInsert, plus a trailing fragment, is run and its scalar
                    // result becomes the id.
                    if (m_consult_id == -1)
                    {
                        sql_cmd.CommandText = (string)global::g.kk.yxz() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.amzw() + EscapeSql(m_PetID) + (string)global::g.kk.aapp();
                        if (Conversions.ToInteger(sql_cmd.ExecuteScalar()) > 0)
                            sql_cmd.CommandText = (string)global::g.kk.apmk() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.amzw() + EscapeSql(m_PetID) + (string)global::g.kk.aapp();
                        else
                            sql_cmd.CommandText = BuildConsultHistoryInsert(sql_cmd) + (string)global::g.kk.algc();
                        consult_id = Conversions.ToInteger(sql_cmd.ExecuteScalar());
                    }

                    // Treatment, prescription items and then the account are written in this
                    // order. A throw from any of them skips Commit, so none of the writes persist.
                    SaveTreatData(sql_cmd, consult_id, now_str);
                    SavePsItems(sql_cmd, consult_id, now_str);
                    if (m_use_account)
                        SaveAccount(sql_cmd, now_str);

                    // Commit is reached only after every save step has finished without an
                    // exception.
                    sql_cmd.Transaction.Commit();
                }
            }
            catch (Exception ex)
            {
                // Save errors are reported with the same prefix as the confirmation. Returning
                // here keeps the dialog open with its data intact, so the user can retry.
                MessageBox.Show(msg + (string)global::g.kk.aydm() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            // Setting DialogResult closes the modal form and hands OK back to the caller, only
            // after a successful commit.
            DialogResult = DialogResult.OK;
        }

        /// <summary>
        /// Asks before closing only when treatment, prescription or account data may be lost;
        /// otherwise it closes straight away.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            if (m_treat_edited || IsPsEdited() || m_use_account)
            {
                // The prompt lists each affected part, joined by a separator. For example, with
                // treatment and prescription edited, msg becomes abtm + aavz + ankt + aydi, and
                // the account part is skipped.
                string msg = "";
                if (m_treat_edited)
                    msg += (string)global::g.kk.abtm();
                if (IsPsEdited())
                    msg += (msg != "" ? (string)global::g.kk.aavz() : "") + (string)global::g.kk.ankt();
                if (m_use_account)
                    msg += (msg != "" ? (string)global::g.kk.aavz() : "") + (string)global::g.kk.zpn();
                msg += (string)global::g.kk.aydi();

                if (MessageBox.Show(msg, (string)global::g.kk.arpp(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                    return;
            }

            DialogResult = DialogResult.Cancel;
        }

        /// <summary>
        /// 薬品マスタ取得
        /// </summary>
        private void LoadMedicineMaster()
        {
            // A new table replaces the old one on each call. It is loaded with ConnectionString2
            // and w.ac.wK; on failure the error is shown and m_dtMedicine stays the empty or
            // partly filled table.
            m_dtMedicine = new DataTable();
            m_dtMedicine.CaseSensitive = true;
            try
            {
                using (var da = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.wK + (string)global::g.kk.yss(), global::w.ac.ConnectionString2))
                {
                    da.Fill(m_dtMedicine);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }

        /// <summary>
        /// Builds the consult history insert text for btn_ok_Click. It first runs its own scalar
        /// query on the caller's command, inside the caller's transaction, to get pet_value.
        /// </summary>
        private string BuildConsultHistoryInsert(SqlCommand sql_cmd)
        {
            var stb = new StringBuilder();
            try
            {
                // This overwrites sql_cmd.CommandText, so the caller must assign the returned
                // string afterwards, as btn_ok_Click does.
                sql_cmd.CommandText = (string)global::g.kk.abfi() + global::w.ac.TBL_PETDATA + (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.yqa();
                string pet_value = Conversions.ToString(sql_cmd.ExecuteScalar());
                // This timestamp is taken separately from the now_str in btn_ok_Click, so the two
                // values can differ slightly.
                string now_str = DateAndTime.Now.ToString((string)global::g.kk.zfl());

                stb.Append((string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY);
                stb.Append((string)global::g.kk.amyt());
                stb.Append((string)global::g.kk.zge());
                stb.Append((string)global::g.kk.amyu());
                stb.Append((string)global::g.kk.amyv());
                stb.Append((string)global::g.kk.amyw());
                stb.Append((string)global::g.kk.amyx());
                stb.Append((string)global::g.kk.amyy());
                stb.Append((string)global::g.kk.amyz());
                stb.Append((string)global::g.kk.amza());
                stb.Append((string)global::g.kk.amzb());
                stb.Append((string)global::g.kk.zfh());
                stb.Append(m_ConsultBasicForm.w);
                // Both string values are escaped and wrapped in the same pair of fragments; the
                // record key is appended as it is.
                stb.Append((string)global::g.kk.zfi() + EscapeSql(pet_value) + (string)global::g.kk.ydw());
                stb.Append((string)global::g.kk.zfi() + EscapeSql(m_PetID) + (string)global::g.kk.ydw());
                stb.Append((string)global::g.kk.zhr());
                stb.Append((string)global::g.kk.zhr());
                stb.Append((string)global::g.kk.zhr());
                stb.Append((string)global::g.kk.zhr());
                stb.Append((string)global::g.kk.zhq());
                stb.Append((string)global::g.kk.zhq());
                stb.Append((string)global::g.kk.zfi() + now_str + (string)global::g.kk.ydw());
                stb.Append((string)global::g.kk.ytg());
            }
            catch (Exception ex)
            {
                // The exception is rethrown carrying only its message, which btn_ok_Click then
                // shows to the user.
                throw new Exception(ex.Message);
            }
            return stb.ToString();
        }

        /// <summary>
        /// The designer partial attaches this handler to c1fg_medicine_list's BeforeDoubleClick. It
        /// cancels the double-click when it falls on a fixed header row or below the last row,
        /// where HitTest returns -1, which is less than Rows.Fixed.
        /// </summary>
        private void c1fg_RyoukinLs_BeforeMouseDown(object sender, BeforeMouseDownEventArgs e)
        {
            var grid = (C1FlexGrid)sender;
            int row = grid.HitTest(e.X, e.Y).Row;
            if (row < grid.Rows.Fixed || row > grid.Rows.Count - 1)
                e.Cancel = true;
        }

        /// <summary>
        /// Changing the efficacy selection re-runs the whole filter, so the list always reflects
        /// the current search text as well.
        /// </summary>
        private void cbbx_efficacy_type_SelectedIndexChanged(object sender, EventArgs e)
        {
            ApplyMedicineFilter();
        }

        /// <summary>
        /// Every keystroke in the search box re-filters the medicine list immediately.
        /// </summary>
        private void tbx_search_TextChanged(object sender, EventArgs e)
        {
            ApplyMedicineFilter();
        }

        /// <summary>
        /// Enter is marked handled so the TextBox does not process it.
        /// </summary>
        private void tbx_search_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
                e.Handled = true;
        }

        /// <summary>
        /// 全薬品から分類の一覧を作る
        /// </summary>
        private void LoadAllMedicalTypes()
        {
            // The list always starts with one fixed entry, followed by the distinct trimmed values
            // of one column in sorted order. Rows whose values differ only in trailing spaces,
            // such as "A " and "A", give a single entry.
            var types = new List<string>();
            types.Add((string)global::g.kk.yqk());
            foreach (DataRow dr in m_dtMedicine.Select(null, (string)global::g.kk.yqm()))
            {
                string type = Conversions.ToString(dr[(string)global::g.kk.yqm()]).Trim();
                if (!types.Contains(type))
                    types.Add(type);
            }
            SetMedicalTypeItems(types);
        }

        /// <summary>
        /// 効能で絞った分類の一覧を作る
        /// </summary>
        private void LoadMedicalTypes(string efficacy)
        {
            var types = new List<string>();
            types.Add((string)global::g.kk.yqk());
            // Same as LoadAllMedicalTypes, but the rows are filtered by efficacy, which is
            // inserted between two fragments as it is. The rows are sorted on a different column,
            // so entries appear in that column's order.
            foreach (DataRow dr in m_dtMedicine.Select((string)global::g.kk.yql() + efficacy + (string)global::g.kk.ydw(), (string)global::g.kk.ysl()))
            {
                string type = Conversions.ToString(dr[(string)global::g.kk.yqm()]).Trim();
                if (!types.Contains(type))
                    types.Add(type);
            }
            SetMedicalTypeItems(types);
        }

        private void ReloadSpecDetail()
        {
            ShowSpecDetail();
        }

        /// <summary>
        /// Moves every cell button on each repaint so the buttons follow the grid when it scrolls,
        /// resizes or reorders rows.
        /// </summary>
        private void c1fg_prescription_list_Paint(object sender, PaintEventArgs e)
        {
            foreach (CellButton cell_button in m_CellButtons)
                cell_button.UpdatePosition();
        }

        /// <summary>
        /// Clears the input fields and returns the input area to mode 0.
        /// </summary>
        private void btn_edit_cancel_Click(object sender, EventArgs e)
        {
            ClearPsInput();
            SetInputMode(0);
        }

        private void SetEditingRow(int row)
        {
        }

        /// <summary>
        /// Copies one prescription row into the input controls. Only the comment column is checked
        /// for DBNull; the other six values are converted directly and passed to SetPsInput in this
        /// order.
        /// </summary>
        private void LoadPsInputFromRow(DataRow dr)
        {
            string value1 = Conversions.ToString(dr[(string)global::g.kk.ahbq()]);
            string value2 = Conversions.ToString(dr[(string)global::g.kk.ahbr()]);
            string value3 = Conversions.ToString(dr[(string)global::g.kk.ahbs()]);
            string value4 = Conversions.ToString(dr[(string)global::g.kk.ahbt()]);
            string value5 = Conversions.ToString(dr[(string)global::g.kk.ahcc()]);
            string value6 = Conversions.ToString(dr[(string)global::g.kk.ahcf()]);
            string comment = Information.IsDBNull(dr[(string)global::g.kk.acnj()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.acnj()]);
            SetPsInput(value1, value2, value3, value4, value5, value6, comment);
        }

        private void tbx_name_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // Stores the caret position at the moment tbx_name loses focus, for later use.
            m_point0 = global::w.EtcFunction.GetCaretPosition();
        }

        /// <summary>
        /// The unit buttons and tbx_unit_user share this handler; marking Enter handled stops the
        /// control from processing the key.
        /// </summary>
        private void rbtn_unit_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
                e.Handled = true;
        }

        /// <summary>
        /// Shared by the count radio buttons, rbtn_admin_user_count and tbx_admin_user_count.
        /// </summary>
        private void rbtn_admin_count_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
                e.Handled = true;
        }

        /// <summary>
        /// Shared by every administration-method radio button wired in the designer partial.
        /// </summary>
        private void rbtn_admin_method_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
                e.Handled = true;
        }

        private void rbtn_unit_user_MouseClick(object sender, MouseEventArgs e)
        {
        }

        private void rbtn_admin_user_count_MouseClick(object sender, MouseEventArgs e)
        {
        }

        /// <summary>
        /// Attached to btn_admin_user_count_week's Paint. It draws a fixed caption in black at
        /// offset (2,2) with the button's own font, on top of the button's normal drawing.
        /// </summary>
        private void Button1_Paint(object sender, PaintEventArgs e)
        {
            Graphics graphics = e.Graphics;
            string caption = (string)global::g.kk.aycb();
            Font font = ((Button)sender).Font;
            graphics.DrawString(caption, font, Brushes.Black, new PointF(2, 2));
        }

        /// <summary>
        /// 処方セット取得
        /// </summary>
        private void LoadPsSetData()
        {
            // A new table replaces the set list on each call. The query joins the strings returned
            // by g.kk with w.ac.ob, w.ac.i and m_ConsultBasicForm.w. Errors are shown with a
            // prefix, and the table may then be empty.
            m_dtPsSet = new DataTable();
            try
            {
                string sql = "";
                sql += (string)global::g.kk.ypv() + global::w.ac.ob + (string)global::g.kk.ypw();
                sql += (string)global::g.kk.you() + global::w.ac.i + (string)global::g.kk.ypx();
                sql += (string)global::g.kk.ypy();
                sql += (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.yqa();
                using (var da = new SqlDataAdapter(sql, global::w.ac.ConnectionString1))
                {
                    da.Fill(m_dtPsSet);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show((string)global::g.kk.yqb() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// The three add buttons differ only in the set number, 1, 2 or 3, passed to SavePsSet.
        /// </summary>
        private void btn_ps_set1_add_Click(object sender, EventArgs e)
        {
            SavePsSet(1);
        }

        private void btn_ps_set2_add_Click(object sender, EventArgs e)
        {
            SavePsSet(2);
        }

        private void btn_ps_set3_add_Click(object sender, EventArgs e)
        {
            SavePsSet(3);
        }

        /// <summary>
        /// 今の処方をセットとして登録する
        /// </summary>
        private void SavePsSet(int set_no)
        {
            // The default name is a prefix plus the set number; for set 2 it is zos() + "2". A
            // matching row in m_dtPsSet replaces it with the stored name.
            string set_name = (string)global::g.kk.zos() + Conversions.ToString(set_no);
            DataRow[] rows = m_dtPsSet.Select((string)global::g.kk.ypc() + Conversions.ToString(set_no));
            if (rows.Length > 0)
                set_name = Conversions.ToString(rows[0][(string)global::g.kk.yqd()]);

            DialogPsSetName dlg = new DialogPsSetName(set_no, set_name);
            // Cancelling the name dialog leaves the database untouched.
            if (dlg.ShowDialog(this) != DialogResult.OK)
                return;
            set_name = dlg.PsSetName;

            try
            {
                using (var sql_con = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    sql_con.Open();
                    var sql_cmd = sql_con.CreateCommand();
                    sql_cmd.Transaction = sql_con.BeginTransaction();

                    // Two statements, each filtered on m_ConsultBasicForm.w and set_no, run before
                    // the new set is inserted, all within one transaction.
                    sql_cmd.CommandText = (string)global::g.kk.adpt() + global::w.ac.i;
                    sql_cmd.CommandText = sql_cmd.CommandText + (string)global::g.kk.ayby() + global::w.ac.ob + (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.aybz() + Conversions.ToString(set_no) + (string)global::g.kk.ycw();
                    sql_cmd.CommandText += (string)global::g.kk.yqa();
                    sql_cmd.ExecuteNonQuery();

                    sql_cmd.CommandText = (string)global::g.kk.yyl() + global::w.ac.ob;
                    sql_cmd.CommandText = sql_cmd.CommandText + (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w) + (string)global::g.kk.aybz() + Conversions.ToString(set_no);
                    sql_cmd.CommandText += (string)global::g.kk.yqa();
                    sql_cmd.ExecuteNonQuery();

                    // The fragment added after the insert makes ExecuteScalar return a value,
                    // which becomes the set id that the item rows refer to.
                    sql_cmd.CommandText = BuildPsSetInsert(set_no, set_name) + (string)global::g.kk.yyi();
                    int ps_set_id = Conversions.ToInteger(sql_cmd.ExecuteScalar());
                    sql_cmd.CommandText = BuildPsSetItemsInsert(ps_set_id);
                    sql_cmd.ExecuteNonQuery();

                    // The header and all its items commit together; any failure rolls back the
                    // whole set.
                    sql_cmd.Transaction.Commit();
                }
            }
            catch (Exception ex)
            {
                // On failure the user sees the message, and neither the notice nor the refresh
                // happens.
                MessageBox.Show((string)global::g.kk.ayca() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            // Shows a notice naming the set number, then reloads the set buttons and data so they
            // reflect the new name.
            global::w.EtcFunction.ShowNotice((string)global::g.kk.zos() + Conversions.ToString(set_no) + (string)global::g.kk.airg(), this);
            RefreshPsSets();
        }

        /// <summary>
        /// Builds one insert text from the record key, set_no and the escaped set name; errors are
        /// rethrown carrying only the message.
        /// </summary>
        private string BuildPsSetInsert(int set_no, string set_name)
        {
            var stb = new StringBuilder();
            try
            {
                stb.Append((string)global::g.kk.zej() + global::w.ac.ob);
                stb.Append((string)global::g.kk.amyt());
                stb.Append((string)global::g.kk.aybw());
                stb.Append((string)global::g.kk.aybx());
                stb.Append((string)global::g.kk.zfh());
                stb.Append(m_ConsultBasicForm.w);
                stb.Append((string)global::g.kk.ypo() + Conversions.ToString(set_no));
                stb.Append((string)global::g.kk.zfi() + EscapeSql(set_name) + (string)global::g.kk.ydw());
                stb.Append((string)global::g.kk.ytg());
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
            return stb.ToString();
        }

        /// <summary>
        /// Builds one string holding one insert per prescription item, reading m_dtPsItems in the
        /// order of the g.kk.anrh() column.
        /// </summary>
        private string BuildPsSetItemsInsert(int ps_set_id)
        {
            var stb = new StringBuilder();
            try
            {
                // The stored position is this 1-based counter, not the column value, so three rows
                // with sort values 3, 7 and 10 are saved as 1, 2 and 3.
                int order = 1;
                foreach (DataRow dr in m_dtPsItems.Select(null, (string)global::g.kk.anrh()))
                {
                    string comment = Information.IsDBNull(dr[(string)global::g.kk.acnj()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.acnj()]);
                    stb.Append((string)global::g.kk.zej() + global::w.ac.i);
                    stb.Append((string)global::g.kk.aybm());
                    stb.Append((string)global::g.kk.aybn());
                    stb.Append((string)global::g.kk.aybo());
                    stb.Append((string)global::g.kk.aybp());
                    stb.Append((string)global::g.kk.aybq());
                    stb.Append((string)global::g.kk.aybr());
                    stb.Append((string)global::g.kk.aybs());
                    stb.Append((string)global::g.kk.aybt());
                    stb.Append((string)global::g.kk.aybu());
                    stb.Append((string)global::g.kk.aybv());
                    stb.Append((string)global::g.kk.amxk());
                    stb.Append((string)global::g.kk.zfh());
                    // The set id and the ypr column are appended unquoted. Every text column is
                    // escaped and wrapped in the quote fragments.
                    stb.Append(ps_set_id);
                    stb.Append((string)global::g.kk.ypo() + Conversions.ToString(dr[(string)global::g.kk.ypr()]));
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbq()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbr()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbs()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbt()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahcc()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahcf()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.ypo() + Conversions.ToString(order));
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(comment) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.abqc()])) + (string)global::g.kk.ydw());
                    stb.Append((string)global::g.kk.ytg());
                    order++;
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
            return stb.ToString();
        }

        /// <summary>
        /// 処方一覧の行色と結合の設定
        /// </summary>
        private void SetPrescriptionListStyle(C1FlexGrid grid)
        {
            // Colours rows in four-row blocks and merges cells so that each item shows as a
            // two-row pair.
            try
            {
                for (int i = grid.Rows.Fixed; i <= grid.Rows.Count - 1; i++)
                {
                    // Rows with i % 4 equal to 0 or 1 get the odd colour; for example rows 4 and 5
                    // are odd-coloured and rows 2, 3, 6 and 7 are even-coloured.
                    if (i % 4 == 0 || i % 4 == 1)
                        grid.Rows[i].StyleNew.BackColor = m_RowOddColor;
                    else
                        grid.Rows[i].StyleNew.BackColor = m_RowEvenColor;
                }

                // With at least four rows, row 3 is selected and rows 2 and 3, the first item, are
                // painted as the selected pair.
                if (grid.Rows.Count >= 4)
                {
                    grid.Row = 3;
                    grid.Rows[2].Style.BackColor = m_PairRowColor;
                    grid.Rows[3].Style.BackColor = m_PairRowColor;
                }

                grid.AllowMerging = AllowMergingEnum.Custom;
                // Header row 1, columns 1 to 6, becomes one merged cell holding the text from
                // g.kk.ahbp().
                CellRange rng = grid.GetCellRange(1, 1, 1, 6);
                grid.MergedRanges.Add(rng);
                rng.Data = global::g.kk.ahbp();
                rng.StyleNew.TextAlign = TextAlignEnum.LeftCenter;

                // Column 0 is merged over each pair (0-1, 2-3, 4-5, and so on) starting from row
                // 0, so the first cell of each item spans both its rows.
                for (int i = 0; i <= grid.Rows.Count - 2; i++)
                {
                    if (i % 2 == 0)
                    {
                        rng = grid.GetCellRange(i, 0, i + 1, 0);
                        grid.MergedRanges.Add(rng);
                    }
                }

                // Every odd row from Rows.Fixed onwards has columns 1 to 6 merged and
                // left-aligned, so the second row of each item is one wide cell.
                for (int i = grid.Rows.Fixed; i <= grid.Rows.Count - 1; i++)
                {
                    if (i % 2 == 1)
                    {
                        rng = grid.GetCellRange(i, 1, i, 6);
                        rng.StyleNew.TextAlign = TextAlignEnum.LeftCenter;
                        grid.MergedRanges.Add(rng);
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// 2行1組で選択色を付け替える
        /// </summary>
        private void c1fg_prescription_list_BeforeSelChange(object sender, RangeEventArgs e)
        {
            // Moves the pair colour as the selection changes and restores the old pair's four-row
            // block colour. Any exception, such as an index outside the grid, is ignored.
            try
            {
                var grid = (C1FlexGrid)sender;
                int old_row = e.OldRange.r1;
                int new_row = e.NewRange.r1;
                if (old_row < 0 || new_row < 0)
                    return;

                // Moving within one pair, for example from row 2 to row 3, only repaints both rows
                // in the pair colour.
                if ((old_row % 2 == 0 && old_row + 1 == new_row) || (old_row % 2 == 1 && old_row - 1 == new_row))
                {
                    grid.Rows[old_row].Style.BackColor = m_PairRowColor;
                    grid.Rows[new_row].Style.BackColor = m_PairRowColor;
                    return;
                }

                if (old_row == new_row)
                    return;

                // The restore colour comes from the old pair's top row. For example, old row 5 has
                // top row 4, and 4 % 4 == 0 gives the odd colour for rows 4 and 5, matching
                // SetPrescriptionListStyle.
                int old_top = old_row % 2 == 1 ? old_row - 1 : old_row;
                Color restore_color = old_top % 4 == 0 ? m_RowOddColor : m_RowEvenColor;
                grid.Rows[old_row].Style.BackColor = restore_color;
                grid.Rows[old_row % 2 == 1 ? old_row - 1 : old_row + 1].Style.BackColor = restore_color;

                grid.Rows[new_row].Style.BackColor = m_PairRowColor;
                // The new row's partner is the row above it when the new row is odd, and the row
                // below it when it is even.
                grid.Rows[new_row % 2 == 1 ? new_row - 1 : new_row + 1].Style.BackColor = m_PairRowColor;
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Makes Up and Down step by whole items at the pair edges; other moves are left to the
        /// grid.
        /// </summary>
        private void c1fg_prescription_list_KeyDown(object sender, KeyEventArgs e)
        {
            try
            {
                var grid = (C1FlexGrid)sender;
                // Down from a top (even) row jumps two rows to the next item's top, for example
                // from row 2 to row 4, but only if that row exists.
                if (e.KeyCode == Keys.Down && grid.Row % 2 == 0 && grid.Row + 2 < grid.Rows.Count)
                {
                    e.Handled = true;
                    grid.Row = grid.Row + 2;
                }
                // Up from a bottom (odd) row jumps to the previous item's bottom only if that row
                // is above Rows.Fixed. Otherwise the grid's normal one-row move applies; with
                // Fixed = 2, Up at row 3 moves to row 2.
                if (e.KeyCode == Keys.Up && grid.Row % 2 == 1 && grid.Row - 2 > grid.Rows.Fixed)
                {
                    e.Handled = true;
                    grid.Row = grid.Row - 2;
                }
            }
            catch (Exception)
            {
            }
        }

        private void btn_del_ps_set_Click(object sender, EventArgs e)
        {
            // The delete dialog works on m_dtPsSet directly; on OK a notice is shown and the sets
            // are reloaded.
            DialogEkartePsSetDel dlg = new DialogEkartePsSetDel(m_dtPsSet);
            if (dlg.ShowDialog(this) == DialogResult.OK)
            {
                global::w.EtcFunction.ShowNotice((string)global::g.kk.ayba(), this);
                RefreshPsSets();
            }
        }

        /// <summary>
        /// 見出しクリックで並べ替える
        /// </summary>
        private void c1fg_medicine_list_MouseDown(object sender, MouseEventArgs e)
        {
            // A click on header row 0 of one of four columns changes the sort and re-filters the
            // list. The sort choice is saved to the registry, and any exception ends the handler
            // silently.
            var grid = (C1FlexGrid)sender;
            try
            {
                if (grid.MouseRow != 0)
                    return;

                int col = grid.MouseCol;
                // Cols.IndexOf finds columns by name. The header texts written back below come
                // from separate strings.
                int col_ps_no = grid.Cols.IndexOf((string)global::g.kk.ayax());
                int col_name = grid.Cols.IndexOf((string)global::g.kk.yru());
                int col_group = grid.Cols.IndexOf((string)global::g.kk.ayay());
                int col_category = grid.Cols.IndexOf((string)global::g.kk.ayaz());
                if (col != col_ps_no && col != col_name && col != col_group && col != col_category)
                    return;

                // All four captions are reset on each click, so only the clicked column carries
                // the ascending or descending marker.
                string cap_ps_no = (string)global::g.kk.ayax();
                string cap_name = (string)global::g.kk.yru();
                string cap_group = (string)global::g.kk.yxd();
                string cap_category = (string)global::g.kk.yxb();

                if (col == col_ps_no)
                {
                    // A column that is not currently ascending becomes ascending, and a second
                    // click makes it descending. For example, DrugName_Asc then a name click gives
                    // DrugName_Desc, and a further click gives DrugName_Asc again.
                    if (m_now_sort_type != SortType.PsNo_Asc)
                    {
                        cap_ps_no = (string)global::g.kk.xtr() + cap_ps_no + (string)global::g.kk.afph();
                        m_now_sort_type = SortType.PsNo_Asc;
                    }
                    else
                    {
                        cap_ps_no = (string)global::g.kk.xtr() + cap_ps_no + (string)global::g.kk.afpi();
                        m_now_sort_type = SortType.PsNo_Desc;
                    }
                }
                else if (col == col_name)
                {
                    if (m_now_sort_type != SortType.DrugName_Asc)
                    {
                        cap_name = cap_name + (string)global::g.kk.afph();
                        m_now_sort_type = SortType.DrugName_Asc;
                    }
                    else
                    {
                        cap_name = cap_name + (string)global::g.kk.afpi();
                        m_now_sort_type = SortType.DrugName_Desc;
                    }
                }
                else if (col == col_group)
                {
                    if (m_now_sort_type != SortType.Group_Asc)
                    {
                        cap_group = cap_group + (string)global::g.kk.afph();
                        m_now_sort_type = SortType.Group_Asc;
                    }
                    else
                    {
                        cap_group = cap_group + (string)global::g.kk.afpi();
                        m_now_sort_type = SortType.Group_Desc;
                    }
                }
                else if (col == col_category)
                {
                    if (m_now_sort_type != SortType.Category_Asc)
                    {
                        cap_category = cap_category + (string)global::g.kk.afph();
                        m_now_sort_type = SortType.Category_Asc;
                    }
                    else
                    {
                        cap_category = cap_category + (string)global::g.kk.afpi();
                        m_now_sort_type = SortType.Category_Desc;
                    }
                }

                grid[0, col_ps_no] = cap_ps_no;
                grid[0, col_name] = cap_name;
                grid[0, col_group] = cap_group;
                grid[0, col_category] = cap_category;
                ApplyMedicineFilter();

                // Stores the column index and the integer sort type joined by a separator; for
                // example, column 2 with Group_Desc is saved as "2", the separator, then "3".
                string reg_value = Conversions.ToString(col) + (string)global::g.kk.zae() + Conversions.ToString((int)m_now_sort_type);
                global::w.EtcFunction.SetRegValue((string)global::g.kk.zac(), global::w.ac.pa, reg_value);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// 診療明細データ取得
        /// </summary>
        private void LoadSpecData()
        {
            // Has no catch, so connection or query errors reach the caller.
            using (var sql_con = new SqlConnection(global::w.ac.ConnectionString1))
            {
                sql_con.Open();
                var sql_cmd = sql_con.CreateCommand();
                sql_cmd.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_SPEC;
                sql_cmd.CommandText += (string)global::g.kk.ypz() + Conversions.ToString(m_ConsultBasicForm.w);
                sql_cmd.CommandText += (string)global::g.kk.altf();
                // Loads the spec rows for m_ConsultBasicForm.w; each Load consumes its reader
                // before the same command is reused.
                m_dt4Data.Load(sql_cmd.ExecuteReader());

                if (m_dt4Data.Rows.Count > 0)
                {
                    // For each spec row, the detail rows for its g.kk.yhl() id are added to
                    // m_dt4SpecData, which collects the details of every spec row.
                    foreach (DataRow dr in m_dt4Data.Rows)
                    {
                        sql_cmd.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_SPEC_DETAIL;
                        sql_cmd.CommandText += (string)global::g.kk.yxq() + Conversions.ToString(Conversions.ToInteger(dr[(string)global::g.kk.yhl()]));
                        sql_cmd.CommandText += (string)global::g.kk.asck();
                        m_dt4SpecData.Load(sql_cmd.ExecuteReader());
                    }
                }
                else
                {
                    // With no spec rows, a single different query still loads into m_dt4SpecData,
                    // so the table is never left unloaded.
                    sql_cmd.CommandText = (string)global::g.kk.ypv() + global::w.ac.TBL_SPEC_DETAIL;
                    sql_cmd.CommandText += (string)global::g.kk.ayaw();
                    m_dt4SpecData.Load(sql_cmd.ExecuteReader());
                }
            }
        }

        /// <summary>
        /// 診療明細の新規行を初期化する
        /// </summary>
        private void InitSpecRow(DataRow dr)
        {
            // Sets a default in every column of a new spec row, taking values from
            // m_KarteBasicForm and m_ConsultBasicForm. A missing column throws, and the catch then
            // leaves every later column unset.
            try
            {
                // The two id columns are set to -1 here, separately from the other default values.
                dr[(string)global::g.kk.yhl()] = -1;
                dr[(string)global::g.kk.agna()] = -1;
                dr[(string)global::g.kk.aauf()] = m_KarteBasicForm.mf;
                // The combined name is two members of m_KarteBasicForm joined by the g.kk.xtr()
                // separator.
                dr[(string)global::g.kk.alqd()] = m_KarteBasicForm.x + (string)global::g.kk.xtr() + m_KarteBasicForm.mh;
                dr[(string)global::g.kk.yha()] = m_ConsultBasicForm.w;
                dr[(string)global::g.kk.yhm()] = m_ConsultBasicForm.aao;
                dr[(string)global::g.kk.yhn()] = m_ConsultBasicForm.c;
                dr[(string)global::g.kk.yku()] = m_ConsultBasicForm.Q;
                dr[(string)global::g.kk.yhf()] = m_ConsultBasicForm.O;
                dr[(string)global::g.kk.abgm()] = m_ConsultBasicForm.abb;
                dr[(string)global::g.kk.abgn()] = "";
                dr[(string)global::g.kk.adur()] = "";
                dr[(string)global::g.kk.yhs()] = 1;
                dr[(string)global::g.kk.yhd()] = false;
                dr[(string)global::g.kk.alqe()] = "";
                dr[(string)global::g.kk.aruu()] = "";
                dr[(string)global::g.kk.aruv()] = false;
                // The coverage rate is looked up from clinic settings using m_ConsultBasicForm.O.
                dr[(string)global::g.kk.alqf()] = global::w.ClinicSettings.GetInsCoverageRage(m_ConsultBasicForm.O);
                dr[(string)global::g.kk.alqg()] = "";
                dr[(string)global::g.kk.alqh()] = "";
                dr[(string)global::g.kk.alqi()] = "";
                dr[(string)global::g.kk.alqj()] = "";
                dr[(string)global::g.kk.yhp()] = 0;
                dr[(string)global::g.kk.yhq()] = 0;
                dr[(string)global::g.kk.yhr()] = 0;
                dr[(string)global::g.kk.yzr()] = "";
                dr[(string)global::g.kk.yzs()] = "";
                dr[(string)global::g.kk.yzt()] = "";
                dr[(string)global::g.kk.yzu()] = "";
                dr[(string)global::g.kk.alqk()] = "";
                dr[(string)global::g.kk.alql()] = 0;
                dr[(string)global::g.kk.asft()] = 0;
                dr[(string)global::g.kk.yhu()] = "";
                dr[(string)global::g.kk.aruw()] = "";
                dr[(string)global::g.kk.arux()] = "";
                dr[(string)global::g.kk.yhv()] = "";
                dr[(string)global::g.kk.aruy()] = "";
                dr[(string)global::g.kk.ayat()] = "";
                dr[(string)global::g.kk.alqm()] = 0;
                dr[(string)global::g.kk.alqn()] = 0;
                dr[(string)global::g.kk.alqo()] = 0;
                dr[(string)global::g.kk.yhx()] = "";
                dr[(string)global::g.kk.yzn()] = global::g.kk.ylh();
                dr[(string)global::g.kk.yho()] = 0;
                dr[(string)global::g.kk.asfv()] = 0;
                dr[(string)global::g.kk.arwd()] = "";
                dr[(string)global::g.kk.alqp()] = "";
                dr[(string)global::g.kk.ayau()] = "";
                dr[(string)global::g.kk.ayav()] = "";
                dr[(string)global::g.kk.yxx()] = "";
                dr[(string)global::g.kk.acpg()] = 0;
                dr[(string)global::g.kk.almc()] = "";
                dr[(string)global::g.kk.yxy()] = global::w.ClinicSettings.i();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// 確認の上、明細を追加する
        /// </summary>
        private bool AddSpec(string code, string name, string caption)
        {
            // Returns true only when the user confirms with Yes and the account control accepts
            // the code. Cancelling, a failed add or any exception all return false.
            bool result = false;
            try
            {
                DialogEkarteTreatAndPs_AddSpec dlg = new DialogEkarteTreatAndPs_AddSpec(caption, code, name);
                if (dlg.ShowDialog(this) != DialogResult.Yes)
                    return false;

                bool added = false;
                // Codes with the g.kk.ztf() prefix are parsed whole as an integer set id; other
                // codes are added as a single item with the count entered in the dialog.
                if (code.StartsWith((string)global::g.kk.ztf()))
                {
                    int set_id = Conversions.ToInteger(code);
                    added = m_EkarteAccount.AddSet(set_id, m_PetID);
                }
                else
                {
                    int count = dlg.SpecCount;
                    added = m_EkarteAccount.AddRyokin(code, m_PetID, count);
                }
                // The account view is refreshed whether or not the add succeeded.
                RefreshAccount();

                if (added)
                {
                    result = true;
                }
                else
                {
                    result = false;
                    MessageBox.Show((string)global::g.kk.ype() + caption + (string)global::g.kk.ayar(), (string)global::g.kk.ayas(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                }
            }
            catch (Exception)
            {
                result = false;
            }
            return result;
        }

        private bool ConfirmDiscard()
        {
            // Returns true only for Yes; the default button is No.
            return MessageBox.Show((string)global::g.kk.arpo(), (string)global::g.kk.arpp(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes;
        }

        /// <summary>
        /// コードから料金・セットを探して明細に追加する
        /// </summary>
        private void AddSpecByCode(string ryokin_no)
        {
            // Resolves a code to a name from MST_SPECSET or MST_RYOKIN, chosen by the same prefix
            // test as AddSpec. It then adds the code and refreshes the list only if AddSpec
            // succeeds. Any exception is swallowed.
            try
            {
                string name = "";
                using (var sql_con = new SqlConnection(global::w.ac.ConnectionString2))
                {
                    sql_con.Open();
                    var sql_cmd = sql_con.CreateCommand();
                    if (ryokin_no != "")
                    {
                        using (var dt = new DataTable())
                        {
                            if (ryokin_no.StartsWith((string)global::g.kk.ztf()))
                            {
                                sql_cmd.CommandText = (string)global::g.kk.ayai() + global::w.ac.MST_SPECSET + (string)global::g.kk.ayaj() + EscapeSql(ryokin_no) + (string)global::g.kk.aapp();
                                dt.Load(sql_cmd.ExecuteReader());
                                if (dt.Rows.Count > 0)
                                {
                                    name = Conversions.ToString(dt.Rows[0][(string)global::g.kk.ziq()]);
                                }
                                else
                                {
                                    MessageBox.Show((string)global::g.kk.ayak() + ryokin_no + (string)global::g.kk.ayal(), (string)global::g.kk.ayam(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                                    // An unknown code is reported and cleared, so the final check
                                    // skips AddSpec.
                                    ryokin_no = "";
                                }
                            }
                            else
                            {
                                sql_cmd.CommandText = (string)global::g.kk.ayan() + global::w.ac.MST_RYOKIN + (string)global::g.kk.ayao() + EscapeSql(ryokin_no) + (string)global::g.kk.aapp();
                                dt.Load(sql_cmd.ExecuteReader());
                                if (dt.Rows.Count > 0)
                                {
                                    name = Conversions.ToString(dt.Rows[0][(string)global::g.kk.yyz()]);
                                }
                                else
                                {
                                    MessageBox.Show((string)global::g.kk.ayap() + ryokin_no + (string)global::g.kk.ayaq(), (string)global::g.kk.ayam(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                                    ryokin_no = "";
                                }
                            }
                        }
                    }
                }

                if (ryokin_no != "" && AddSpec(ryokin_no, name, (string)global::g.kk.ankt()))
                    RefreshSpecList();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// 処方明細を保存する
        /// </summary>
        private void SavePsItems(SqlCommand sql_cmd, int consult_id, string now_str)
        {
            // Runs on the caller's command and transaction, so nothing here is committed on its
            // own.
            try
            {
                // A statement filtered on consult_id always runs first. With an empty item table,
                // that is the only statement executed.
                sql_cmd.CommandText = (string)global::g.kk.adpt() + global::w.ac.o + (string)global::g.kk.ahaz() + Conversions.ToString(consult_id) + (string)global::g.kk.yqa();
                sql_cmd.ExecuteNonQuery();

                if (m_dtPsItems.Rows.Count > 0)
                {
                    int order = 1;
                    var stb = new StringBuilder();
                    // Every row becomes one statement in a single batch. The order column is
                    // renumbered 1, 2, 3 and so on in sort order, and all rows get the caller's
                    // now_str.
                    foreach (DataRow dr in m_dtPsItems.Select(null, (string)global::g.kk.anrh()))
                    {
                        string comment = Information.IsDBNull(dr[(string)global::g.kk.acnj()]) ? "" : Conversions.ToString(dr[(string)global::g.kk.acnj()]);
                        stb.Append((string)global::g.kk.zej() + global::w.ac.o);
                        stb.Append((string)global::g.kk.amxf());
                        stb.Append((string)global::g.kk.amxg());
                        stb.Append((string)global::g.kk.amxh());
                        stb.Append((string)global::g.kk.amxi());
                        stb.Append((string)global::g.kk.amxj());
                        stb.Append((string)global::g.kk.ayad());
                        stb.Append((string)global::g.kk.amxk());
                        stb.Append((string)global::g.kk.zfh());
                        stb.Append(Conversions.ToString(consult_id));
                        stb.Append((string)global::g.kk.ypo() + Conversions.ToString(Conversions.ToInteger(dr[(string)global::g.kk.ypr()])));
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbq()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbr()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbs()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahcc()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahbt()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.ahcf()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.ypo() + Conversions.ToString(order));
                        stb.Append((string)global::g.kk.zfi() + now_str + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(comment) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.zfi() + EscapeSql(Conversions.ToString(dr[(string)global::g.kk.abqc()])) + (string)global::g.kk.ydw());
                        stb.Append((string)global::g.kk.ytg());
                        order++;
                    }
                    sql_cmd.CommandText = stb.ToString();
                    sql_cmd.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                // Errors are rethrown with a prefix naming this step; btn_ok_Click shows the
                // message and the transaction is not committed.
                throw new Exception((string)global::g.kk.ayae() + ex.Message);
            }
        }

        /// <summary>
        /// Passes the shared command and timestamp to the account control and adds a prefix to any
        /// error message.
        /// </summary>
        private void SaveAccount(SqlCommand sql_cmd, string now_str)
        {
            try
            {
                m_EkarteAccount.SaveAccount(sql_cmd, now_str);
            }
            catch (Exception ex)
            {
                throw new Exception((string)global::g.kk.ayac() + ex.Message);
            }
        }

        private void cbbx_dose_count_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Enter in the dose count box moves focus to the days box.
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
                cbbx_dose_days.Focus();
            }
        }

        /// <summary>
        /// Cleans the typed count and, when a count remains, clears the days box, so that only one
        /// of the two holds a value.
        /// </summary>
        private void cbbx_dose_count_TextChanged(object sender, EventArgs e)
        {
            var cbbx = (ComboBox)sender;
            string text = cbbx.Text;
            if (text == "")
                return;

            // Characters matched by the pattern are removed. The handler is detached while Text is
            // set, because setting Text raises TextChanged again; the caret is then moved to the
            // end.
            var regex = new Regex((string)global::g.kk.aazn());
            if (regex.IsMatch(text))
            {
                text = regex.Replace(text, "");
                cbbx.TextChanged -= cbbx_dose_count_TextChanged;
                cbbx.Text = text;
                cbbx.SelectionStart = cbbx.Text.Length;
                cbbx.TextChanged += cbbx_dose_count_TextChanged;
            }

            // Numeric text of two or more characters that starts with the g.kk.ylh() prefix is
            // re-rendered through integer conversion, using the same detach and reattach pattern.
            if (Versioned.IsNumeric(text) && text.Length >= 2 && text.StartsWith((string)global::g.kk.ylh()))
            {
                text = Conversions.ToString(Conversions.ToInteger(text));
                cbbx.TextChanged -= cbbx_dose_count_TextChanged;
                cbbx.Text = text;
                cbbx.SelectionStart = cbbx.Text.Length;
                cbbx.TextChanged += cbbx_dose_count_TextChanged;
            }

            // If cleaning left the text empty, the days box is kept. Clearing it raises
            // cbbx_dose_days's own TextChanged handler.
            if (text != "")
                cbbx_dose_days.Text = "";
        }

        /// <summary>
        /// グリッドのセル上に置くボタン
        /// </summary>
        private class CellButton
        {
            /// <summary>
            /// Keeps Row and Column objects rather than indexes, so the button follows its cell
            /// when rows are sorted or inserted.
            /// </summary>
            internal C1FlexGrid grid;
            internal Button button;
            internal Row row;
            internal Column col;

            internal CellButton(C1FlexGrid grid, Button button, int row_index, int col_index)
            {
                this.grid = grid;
                this.button = button;
                this.row = grid.Rows[row_index];
                this.col = grid.Cols[col_index];
                try
                {
                    // A failure to add the button to the grid is ignored; the object is still
                    // created.
                    this.grid.Controls.Add(button);
                }
                catch (Exception)
                {
                }
            }

            /// <summary>
            /// button is null afterwards, so UpdatePosition must not be called on this instance
            /// again.
            /// </summary>
            internal void Remove()
            {
                grid.Controls.Remove(button);
                button = null;
            }

            internal bool UpdatePosition()
            {
                // An index below 0 means the row or column is no longer in the grid; the method
                // then returns false and leaves the button untouched.
                int row_index = row.Index;
                int col_index = col.Index;
                if (row_index < 0 || col_index < 0)
                    return false;

                // Passing false keeps the grid from scrolling to the cell. The rectangle is shrunk
                // by one pixel in each direction, so a cell at (10,20,80,18) gives button bounds
                // (10,20,79,17).
                Rectangle rect = grid.GetCellRect(row_index, col_index, false);
                rect = new Rectangle(rect.Left, rect.Top, rect.Width - 1, rect.Height - 1);
                // An empty rectangle, or a cell scrolled out of the client area, hides the button
                // but still returns true.
                if (rect.Width <= 0 || rect.Height <= 0 || !rect.IntersectsWith(grid.ClientRectangle))
                {
                    button.Visible = false;
                    return true;
                }

                button.Bounds = rect;
                button.Visible = true;
                return true;
            }
        }

        /// <summary>
        /// The integer values are saved to the registry by c1fg_medicine_list_MouseDown, so
        /// renumbering them changes the meaning of values already saved.
        /// </summary>
        private enum SortType
        {
            DrugName_Asc = 0,
            DrugName_Desc = 1,
            Group_Asc = 2,
            Group_Desc = 3,
            Category_Asc = 4,
            Category_Desc = 5,
            PsNo_Asc = 6,
            PsNo_Desc = 7,
        }
    }
}
