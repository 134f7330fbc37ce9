using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using TSD_DB = w.ac;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class FormBizVisitCount : Form
    {

        // Form は dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private IContainer components;

        private DataTable staff_datatable;
        private DataTable pet_datatable;
        private List<string> staff_list;
        private List<int> petid_list;
        private Dictionary<int, string> petid_name_dict;
        private bool first_time_flag;
        private string before_tb;
        
        public FormBizVisitCount()
        {
            Shown += new EventHandler(shown_process);
            Activated += new EventHandler(activate_process);
            Load += new EventHandler(FormBizVisitCount_Load);
            staff_datatable = null;
            pet_datatable = null;
            staff_list = new List<string>();

            petid_list = new List<int>();
            petid_name_dict = new Dictionary<int, string>();
            first_time_flag = false;
            InitializeComponent();
        }

        internal virtual Label Label43 { get; set; }
        internal virtual GroupBox GroupBox2 { get; set; }

        internal virtual Label lbl_date_warn { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Button btn_enddate
        {
            get
            {
                return _btn_enddate;
            }

            set
            {
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click -= btn_enddate_Click;
                }

                _btn_enddate = value;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click += btn_enddate_Click;
                }
            }
        }
        private Button _btn_enddate;

        internal virtual Button btn_begindate
        {
            get
            {
                return _btn_begindate;
            }

            set
            {
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click -= btn_begindate_Click;
                }

                _btn_begindate = value;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click += btn_begindate_Click;
                }
            }
        }
        private Button _btn_begindate;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_result {get;set;}

        internal virtual Button btn_back
        {
            get
            {
                return _btn_back;
            }

            set
            {
                if (_btn_back != null)
                {
                    _btn_back.Click -= 新規登録ボタンToolStripMenuItem_Click;
                }

                _btn_back = value;
                if (_btn_back != null)
                {
                    _btn_back.Click += 新規登録ボタンToolStripMenuItem_Click;
                }
            }
        }
        private Button _btn_back;

        internal virtual RadioButton rbtn_revisit
        {
            get
            {
                return _rbtn_revisit;
            }

            set
            {
                if (_rbtn_revisit != null)
                {
                    _rbtn_revisit.CheckedChanged -= rbtn_revisit_CheckedChanged;
                }

                _rbtn_revisit = value;
                if (_rbtn_revisit != null)
                {
                    _rbtn_revisit.CheckedChanged += rbtn_revisit_CheckedChanged;
                }
            }
        }
        private RadioButton _rbtn_revisit;

        internal virtual RadioButton rbtn_new_pet_visit
        {
            get
            {
                return _rbtn_new_pet_visit;
            }

            set
            {
                if (_rbtn_new_pet_visit != null)
                {
                    _rbtn_new_pet_visit.CheckedChanged -= rbtn_new_pet_visit_CheckedChanged;
                }

                _rbtn_new_pet_visit = value;
                if (_rbtn_new_pet_visit != null)
                {
                    _rbtn_new_pet_visit.CheckedChanged += rbtn_new_pet_visit_CheckedChanged;
                }
            }
        }
        private RadioButton _rbtn_new_pet_visit;

        internal virtual Label Label5 { get; set; }

        internal virtual GroupBox GroupBox1 { get; set; }

        internal virtual Panel Panel1 { get; set; }

        internal virtual Panel Panel2 { get; set; }

        internal virtual Label lbl_aggr_range { get; set; }

        internal virtual Button btn_aggr
        {
            get
            {
                return _btn_aggr;
            }

            set
            {
                if (_btn_aggr != null)
                {
                    _btn_aggr.Click -= btn_aggr_Click;
                }

                _btn_aggr = value;
                if (_btn_aggr != null)
                {
                    _btn_aggr.Click += btn_aggr_Click;
                }
            }
        }
        private Button _btn_aggr;

        internal virtual Button btn_this_month
        {
            get
            {
                return _btn_this_month;
            }

            set
            {
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click -= btn_this_month_Click;
                }

                _btn_this_month = value;
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click += btn_this_month_Click;
                }
            }
        }
        private Button _btn_this_month;

        internal virtual Button btn_last_month
        {
            get
            {
                return _btn_last_month;
            }

            set
            {
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click -= btn_last_month_Click;
                }

                _btn_last_month = value;
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click += btn_last_month_Click;
                }
            }
        }
        private Button _btn_last_month;

        internal virtual Button btn_last_year
        {
            get
            {
                return _btn_last_year;
            }

            set
            {
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click -= btn_last_year_Click;
                }

                _btn_last_year = value;
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click += btn_last_year_Click;
                }
            }
        }
        private Button _btn_last_year;

        internal virtual Button btn_output_csv
        {
            get
            {
                return _btn_output_csv;
            }

            set
            {
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click -= btn_output_csv_Click;
                }

                _btn_output_csv = value;
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click += btn_output_csv_Click;
                }
            }
        }
        private Button _btn_output_csv;

        internal virtual Panel Panel3 { get; set; }

        internal virtual GroupBox gbx_output { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual GroupBox gbx_clipboard { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Button btn_copy_clipboard
        {
            get
            {
                return _btn_copy_clipboard;
            }

            set
            {
                if (_btn_copy_clipboard != null)
                {
                    _btn_copy_clipboard.Click -= btn_copy_clipboard_Click;
                }

                _btn_copy_clipboard = value;
                if (_btn_copy_clipboard != null)
                {
                    _btn_copy_clipboard.Click += btn_copy_clipboard_Click;
                }
            }
        }
        private Button _btn_copy_clipboard;

        internal virtual Button btn_output_xls
        {
            get
            {
                return _btn_output_xls;
            }

            set
            {
                if (_btn_output_xls != null)
                {
                    _btn_output_xls.Click -= btn_output_xls_Click;
                }

                _btn_output_xls = value;
                if (_btn_output_xls != null)
                {
                    _btn_output_xls.Click += btn_output_xls_Click;
                }
            }
        }
        private Button _btn_output_xls;

        internal virtual Label lbl_output_xls_warning { get; set; }

        internal virtual Button btn_dummy { get; set; }

        internal virtual RadioButton rbtn_new_cust_visit
        {
            get
            {
                return _rbtn_new_cust_visit;
            }

            set
            {
                if (_rbtn_new_cust_visit != null)
                {
                    _rbtn_new_cust_visit.CheckedChanged -= rbtn_new_cust_visit_CheckedChanged;
                }

                _rbtn_new_cust_visit = value;
                if (_rbtn_new_cust_visit != null)
                {
                    _rbtn_new_cust_visit.CheckedChanged += rbtn_new_cust_visit_CheckedChanged;
                }
            }
        }
        private RadioButton _rbtn_new_cust_visit;

        internal virtual Label lbl_cust_count { get; set; }

        internal virtual Label Label6 { get; set; }

        internal virtual Label Label4 { get; set; }

        internal virtual Label lbl_aggr_cond { get; set; }

        internal virtual Panel pnl_pet_count { get; set; }

        internal virtual Label lbl_pet_count_caption { get; set; }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_result_footer { get; set; }

        internal virtual Label Label8 { get; set; }

        internal virtual Label Label14 { get; set; }

        internal virtual Label Label11 { get; set; }

        internal virtual Label Label13 { get; set; }

        internal virtual Label Label10 { get; set; }

        internal virtual Label Label12 { get; set; }

        internal virtual Label Label9 { get; set; }

        internal virtual ProgressBar ProgressBar1 { get; set; }

        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 { get; set; }

        private void FormBizVisitCount_Load(object sender, EventArgs e)
        {
            InitControl();
        }

        #region"csv対策"
        private void XmlSelect2(string beginday, string endday)
        {
            staff_datatable.Clear();
            staff_list.Clear();
            petid_name_dict.Clear();

            using (var da2 = new System.Data.SqlClient.SqlDataAdapter("SELECT STAFF_ID FROM " + TSD_DB.MST_PET_KIND, TSD_DB.ConnectionString2))
            {
                try
                {
                    var get_dt2 = new DataTable();
                    da2.Fill(get_dt2);
                    foreach (DataRow row in get_dt2.Rows)
                        staff_list.Add(Conversions.ToString(row["STAFF_ID"]));
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    MessageBox.Show(ex2.Message);
                    ProjectData.ClearProjectError();
                }
            }

            using (var sqlCon = new System.Data.SqlClient.SqlConnection(TSD_DB.conn_str))
            {
                sqlCon.Open();
                var sqlCom = sqlCon.CreateCommand();
                sqlCom.Parameters.AddWithValue("@beginday", beginday ?? "");
                sqlCom.Parameters.AddWithValue("@endday", endday ?? "");

                try
                {
                    sqlCom.CommandText = "SELECT PETID,PETNAME,FIRSTVISIT,KIND,STAFF_ID FROM " + TSD_DB.TBL_PETDATA + " WHERE FIRSTVISIT >= @beginday AND FIRSTVISIT <= @endday AND KIND NOT LIKE '%都度%'";
                    using (var sqlres = sqlCom.ExecuteReader())
                    {
                        // データ取得
                        if (sqlres.HasRows)
                        {
                            while (sqlres.Read())
                            {
                                var id = Conversions.ToInteger(sqlres["PETID"]);
                                var petname = Conversions.ToString(sqlres["PETNAME"]);
                                if (!petid_list.Contains(id))
                                {
                                    petid_list.Add(id);
                                }
                                var row = staff_datatable.NewRow();
                                row["PETID"] = id;
                                row["STAFF_ID"] = sqlres["STAFF_ID"];
                                row["PET_NAME"] = petname;
                                row["FILTER_PET_NAME"] = petname;
                                row["FIRSTVISIT"] = sqlres["FIRSTVISIT"];
                                row["KIND"] = sqlres["KIND"];
                                staff_datatable.Rows.Add(row);

                                petid_name_dict.Add(id, petname);
                            }
                        }
                        sqlres.Close();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    MessageBox.Show(ex2.Message);
                    ProjectData.ClearProjectError();
                }

                try
                {
                    sqlCom.CommandText = "SELECT DISTINCT PETID,PETNAME,FIRSTVISIT,CREATED_AT,KIND,STAFF_ID FROM " + TSD_DB.TBL_CONSULT_HISTORY + " JOIN " + TSD_DB.TBL_PETDATA + " ON (PET_ID = PETID) WHERE CREATED_AT >= @beginday AND CREATED_AT <= @endday AND KIND NOT LIKE '%都度%'";
                    using (var sqlres = sqlCom.ExecuteReader())
                    {
                        // データ取得
                        if (sqlres.HasRows)
                        {
                            while (sqlres.Read())
                            {
                                var id = Conversions.ToInteger(sqlres["PETID"]);
                                var petname = Conversions.ToString(sqlres["PETNAME"]);
                                if (!petid_list.Contains(id))
                                {
                                    petid_list.Add(id);
                                }
                                var row = staff_datatable.NewRow();
                                row["PETID"] = id;
                                row["STAFF_ID"] = sqlres["STAFF_ID"];
                                row["PET_NAME"] = "";
                                row["FILTER_PET_NAME"] = sqlres["CREATED_AT"];
                                row["FIRSTVISIT"] = sqlres["FIRSTVISIT"];
                                row["KIND"] = sqlres["KIND"];
                                staff_datatable.Rows.Add(row);
                            }
                        }
                        sqlres.Close();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    MessageBox.Show(ex2.Message);
                    ProjectData.ClearProjectError();
                }
                try
                {
                    sqlCom.CommandText = "SELECT DISTINCT PETID,PETNAME,FIRSTVISIT,VISIT_AT AS HAPPYCALLDAY,KIND,STAFF_ID FROM " + TSD_DB.TBL_VISITOR + " JOIN " + TSD_DB.TBL_PETDATA + " ON (PET_ID = PETID) WHERE VISIT_AT >= @beginday AND VISIT_AT <= @endday AND KIND NOT LIKE '%都度%'";
                    using (var sqlres = sqlCom.ExecuteReader())
                    {
                        // データ取得
                        if (sqlres.HasRows)
                        {
                            while (sqlres.Read())
                            {
                                var id = Conversions.ToInteger(sqlres["PETID"]);
                                if (!petid_list.Contains(id))
                                {
                                    petid_list.Add(id);
                                }
                                var row = staff_datatable.NewRow();
                                row["PETID"] = id;
                                row["STAFF_ID"] = sqlres["STAFF_ID"];
                                row["PET_NAME"] = "";
                                row["FILTER_PET_NAME"] = sqlres["HAPPYCALLDAY"];
                                row["FIRSTVISIT"] = sqlres["FIRSTVISIT"];
                                row["KIND"] = sqlres["KIND"];
                                staff_datatable.Rows.Add(row);
                            }
                        }
                        sqlres.Close();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    MessageBox.Show(ex2.Message);
                    ProjectData.ClearProjectError();
                }

                try
                {
                    sqlCom.CommandText = "SELECT DISTINCT PETID,PETNAME,FIRSTVISIT,SLIP_DATE,KIND,STAFF_ID FROM " + TSD_DB.TBL_SALES + " LEFT JOIN " + TSD_DB.TBL_PETDATA + " ON (PET_ID = PETID) WHERE SLIP_DATE >= @beginday AND SLIP_DATE <= @endday AND KIND NOT LIKE '%都度%'";
                    using (var sqlres = sqlCom.ExecuteReader())
                    {
                        // データ取得
                        if (sqlres.HasRows)
                        {
                            while (sqlres.Read())
                            {
                                var id = Conversions.ToInteger(sqlres["PETID"]);
                                if (!petid_list.Contains(id))
                                {
                                    petid_list.Add(id);
                                }
                                var row = staff_datatable.NewRow();
                                row["PETID"] = id;
                                row["STAFF_ID"] = sqlres["STAFF_ID"];
                                row["PET_NAME"] = "";
                                row["FILTER_PET_NAME"] = sqlres["SLIP_DATE"];
                                row["FIRSTVISIT"] = sqlres["FIRSTVISIT"];
                                row["KIND"] = sqlres["KIND"];
                                staff_datatable.Rows.Add(row);
                            }
                        }
                        sqlres.Close();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    MessageBox.Show(ex2.Message);
                    ProjectData.ClearProjectError();
                }

                sqlCon.Close();
            }

            // 存在しない名前変更者をリストに追加する
            foreach (DataRow row in staff_datatable.Rows)
            {
                var staff_id = !Information.IsDBNull(row["STAFF_ID"]) ? Conversions.ToString(row["STAFF_ID"]) : "";
                if (!staff_list.Contains(staff_id))
                {
                    staff_list.Add(staff_id);
                }
            }
            if (!staff_list.Contains(""))
            {
                staff_list.Add("");
            }
        }

        #endregion"csv対策_ここまで"

        private void 新規登録ボタンToolStripMenuItem_Click(object sender, EventArgs e)
        {
            TSD_COMMON_FUNCTION.slback();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;
            raiseFormHidingEvent(sender, e);
            dummy_button();
        }

        #region "外部からFormを隠す機能"
        public event FormHidingEventHandler FormHiding
        {
            add
            {
                FormHidingEvent += value;
            }
            remove
            {
                FormHidingEvent -= value;
            }
        }

        public delegate void FormHidingEventHandler(object sender, EventArgs e);

        private void raiseFormHidingEvent(object sender, EventArgs e)
        {
            var handler = FormHidingEvent;
            if (handler != null)
            {
                handler(sender, e);
            }
        }
        private FormHidingEventHandler FormHidingEvent;
        #endregion

        #region "日付の入力チェックとカレンダ起動"
        private void vali_date_tb(object sender, EventArgs e)
        {
            var tbx = (TextBox)sender;
            string calstr = "";
            if (TSD_COMMON_FUNCTION.str2cal(tbx.Text, ref calstr))
            {
                DateTime calstr1 = Conversions.ToDate(tbx.Text);
                tbx.Text = calstr1.ToString("yyyy/MM/dd");
                before_tb = "";
            }
            else
            {
                // 警告メッセージを出し、もとの文字を表示
                var debug_dialog = new DialogDefault(calstr, "来院数集計", MessageBoxButtons.OK,
                    SystemIcons.Exclamation);
                debug_dialog.ShowDialog(this);
                tbx.Text = before_tb;
                before_tb = "";
                tbx.Focus();
            }
        }

        internal virtual TextBox tbx_begindate
        {
            get
            {
                return _tbx_begindate;
            }

            set
            {
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged -= begindate_tb_textchanged;
                    _tbx_begindate.KeyPress -= beginday_edit;
                    _tbx_begindate.Leave -= vali_date_tb;
                    _tbx_begindate.Enter -= save_begindate_tb;
                    _tbx_begindate.MouseDown -= edit_beginday;
                }

                _tbx_begindate = value;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged += begindate_tb_textchanged;
                    _tbx_begindate.KeyPress += beginday_edit;
                    _tbx_begindate.Leave += vali_date_tb;
                    _tbx_begindate.Enter += save_begindate_tb;
                    _tbx_begindate.MouseDown += edit_beginday;
                }
            }
        }
        private TextBox _tbx_begindate;

        internal virtual TextBox tbx_enddate
        {
            get
            {
                return _tbx_enddate;
            }

            set
            {
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged -= tbx_enddate_textchanged;
                    _tbx_enddate.KeyPress -= change_day_kakutei;
                    _tbx_enddate.Leave -= vali_date_tb;
                    _tbx_enddate.Enter -= save_enddate_tb;
                    _tbx_enddate.MouseDown -= edit_enddate;
                }

                _tbx_enddate = value;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged += tbx_enddate_textchanged;
                    _tbx_enddate.KeyPress += change_day_kakutei;
                    _tbx_enddate.Leave += vali_date_tb;
                    _tbx_enddate.Enter += save_enddate_tb;
                    _tbx_enddate.MouseDown += edit_enddate;
                }
            }
        }
        private TextBox _tbx_enddate;

        private void edit_beginday(object sender, MouseEventArgs e)
        {
        }

        private void edit_enddate(object sender, MouseEventArgs e)
        {
        }

        private void rbtn_new_cust_visit_CheckedChanged(object sender, EventArgs e)
        {
        }

        private void rbtn_new_pet_visit_CheckedChanged(object sender, EventArgs e)
        {
        }

        private void rbtn_revisit_CheckedChanged(object sender, EventArgs e)
        {
        }
        #endregion
    }
}
