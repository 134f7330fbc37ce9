using System;
using System.Text;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkarteMedicalRecord : Form
	{

		private System.ComponentModel.IContainer components;

		// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}

		// メモ: 以下のプロシージャは Windows フォーム デザイナで必要です
		// 変更するには、Windows フォーム デザイナを使用してください。 
		// コード エディタでは変更しないでください。
		internal virtual Panel pnl_none_today { get; set; }

		internal virtual Panel pnl_item_list { get; set; }

		internal virtual Panel pnl_medical_record_ls { get; set; }

		internal virtual Panel pnl_medical_record_data { get; set; }

		internal virtual Panel pnl_btns { get; set; }
		internal virtual Button btn_ok { get; set; }

		private Button _btn_cancel;
		internal virtual Button btn_cancel {
			get { return _btn_cancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_cancel_Click;
				if (_btn_cancel != null) {
					_btn_cancel.Click -= handler;
				}
				_btn_cancel = value;
				if (_btn_cancel != null) {
					_btn_cancel.Click += handler;
				}
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_medical_record;
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_medical_record {
			get { return _c1fg_medical_record; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler double_click_handler = c1fg_medical_record_DoubleClick;
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler before_double_click_handler = c1fg_medical_record_BeforeDoubleClick;
				C1.Win.C1FlexGrid.RangeEventHandler before_sel_change_handler = c1fg_medical_record_BeforeSelChange;
				EventHandler sel_change_handler = c1fg_medical_record_SelChange;
				if (_c1fg_medical_record != null) {
					_c1fg_medical_record.DoubleClick -= double_click_handler;
					_c1fg_medical_record.BeforeDoubleClick -= before_double_click_handler;
					_c1fg_medical_record.BeforeSelChange -= before_sel_change_handler;
					_c1fg_medical_record.SelChange -= sel_change_handler;
				}
				_c1fg_medical_record = value;
				if (_c1fg_medical_record != null) {
					_c1fg_medical_record.DoubleClick += double_click_handler;
					_c1fg_medical_record.BeforeDoubleClick += before_double_click_handler;
					_c1fg_medical_record.BeforeSelChange += before_sel_change_handler;
					_c1fg_medical_record.SelChange += sel_change_handler;
				}
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_term_list;
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_term_list {
			get { return _c1fg_term_list; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler enter_handler = c1fg_term_list_Enter;
				EventHandler double_click_handler = c1fg_term_list_DoubleClick;
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler before_double_click_handler = c1fg_term_list_BeforeDoubleClick;
				EventHandler leave_handler = c1fg_term_list_Leave;
				if (_c1fg_term_list != null) {
					_c1fg_term_list.Enter -= enter_handler;
					_c1fg_term_list.DoubleClick -= double_click_handler;
					_c1fg_term_list.BeforeDoubleClick -= before_double_click_handler;
					_c1fg_term_list.Leave -= leave_handler;
				}
				_c1fg_term_list = value;
				if (_c1fg_term_list != null) {
					_c1fg_term_list.Enter += enter_handler;
					_c1fg_term_list.DoubleClick += double_click_handler;
					_c1fg_term_list.BeforeDoubleClick += before_double_click_handler;
					_c1fg_term_list.Leave += leave_handler;
				}
			}
		}

		internal virtual Label Label1 { get; set; }

		private ComboBox _cbbx_attend;
		internal virtual ComboBox cbbx_attend {
			get { return _cbbx_attend; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = cbbx_attend_TextChanged;
				if (_cbbx_attend != null) {
					_cbbx_attend.TextChanged -= handler;
				}
				_cbbx_attend = value;
				if (_cbbx_attend != null) {
					_cbbx_attend.TextChanged += handler;
				}
			}
		}

		internal virtual Label Label2 { get; set; }

		private TextBox _tbx_text;
		internal virtual TextBox tbx_text {
			get { return _tbx_text; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler text_changed_handler = tbx_text_TextChanged;
				CancelEventHandler validating_handler = tbx_Validating;
				if (_tbx_text != null) {
					_tbx_text.TextChanged -= text_changed_handler;
					_tbx_text.Validating -= validating_handler;
				}
				_tbx_text = value;
				if (_tbx_text != null) {
					_tbx_text.TextChanged += text_changed_handler;
					_tbx_text.Validating += validating_handler;
				}
			}
		}

		private Button _btn_add_today;
		internal virtual Button btn_add_today {
			get { return _btn_add_today; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_add_today_Click;
				if (_btn_add_today != null) {
					_btn_add_today.Click -= handler;
				}
				_btn_add_today = value;
				if (_btn_add_today != null) {
					_btn_add_today.Click += handler;
				}
			}
		}

		private Button _btn_add_selectday;
		internal virtual Button btn_add_selectday {
			get { return _btn_add_selectday; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_add_selectday_Click;
				if (_btn_add_selectday != null) {
					_btn_add_selectday.Click -= handler;
				}
				_btn_add_selectday = value;
				if (_btn_add_selectday != null) {
					_btn_add_selectday.Click += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox1 { get; set; }
		internal virtual Label Label4 { get; set; }

		private TextBox _tbx_r_rate;
		internal virtual TextBox tbx_r_rate {
			get { return _tbx_r_rate; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = tbx_r_rate_TextChanged;
				if (_tbx_r_rate != null) {
					_tbx_r_rate.TextChanged -= handler;
				}
				_tbx_r_rate = value;
				if (_tbx_r_rate != null) {
					_tbx_r_rate.TextChanged += handler;
				}
			}
		}

		private TextBox _tbx_p_rate;
		internal virtual TextBox tbx_p_rate {
			get { return _tbx_p_rate; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = tbx_p_rate_TextChanged;
				if (_tbx_p_rate != null) {
					_tbx_p_rate.TextChanged -= handler;
				}
				_tbx_p_rate = value;
				if (_tbx_p_rate != null) {
					_tbx_p_rate.TextChanged += handler;
				}
			}
		}

		private TextBox _tbx_bw;
		internal virtual TextBox tbx_bw {
			get { return _tbx_bw; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = tbx_bw_TextChanged;
				if (_tbx_bw != null) {
					_tbx_bw.TextChanged -= handler;
				}
				_tbx_bw = value;
				if (_tbx_bw != null) {
					_tbx_bw.TextChanged += handler;
				}
			}
		}

		private TextBox _tbx_bt;
		internal virtual TextBox tbx_bt {
			get { return _tbx_bt; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = tbx_bt_TextChanged;
				if (_tbx_bt != null) {
					_tbx_bt.TextChanged -= handler;
				}
				_tbx_bt = value;
				if (_tbx_bt != null) {
					_tbx_bt.TextChanged += handler;
				}
			}
		}

		internal virtual Label Label14 { get; set; }
		internal virtual Label Label13 { get; set; }
		internal virtual Label Label12 { get; set; }
		internal virtual Label Label11 { get; set; }
		internal virtual Label Label10 { get; set; }
		internal virtual Label Label9 { get; set; }
		internal virtual Label Label8 { get; set; }
		internal virtual Label Label7 { get; set; }
		internal virtual GroupBox gbx_add_consult { get; set; }
		internal virtual Label Label48 { get; set; }
		internal virtual Label Label33 { get; set; }

		private Button _btn_add_consult_today;
		internal virtual Button btn_add_consult_today {
			get { return _btn_add_consult_today; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_add_consult_today_Click;
				if (_btn_add_consult_today != null) {
					_btn_add_consult_today.Click -= handler;
				}
				_btn_add_consult_today = value;
				if (_btn_add_consult_today != null) {
					_btn_add_consult_today.Click += handler;
				}
			}
		}

		private Button _btn_consulthistory_add_select_date;
		internal virtual Button btn_consulthistory_add_select_date {
			get { return _btn_consulthistory_add_select_date; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_consulthistory_add_select_date_Click;
				if (_btn_consulthistory_add_select_date != null) {
					_btn_consulthistory_add_select_date.Click -= handler;
				}
				_btn_consulthistory_add_select_date = value;
				if (_btn_consulthistory_add_select_date != null) {
					_btn_consulthistory_add_select_date.Click += handler;
				}
			}
		}

		internal virtual Label lbl_msg_nonkarte { get; set; }

		private Button _btn_consult_del;
		internal virtual Button btn_consult_del {
			get { return _btn_consult_del; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_consult_del_Click;
				if (_btn_consult_del != null) {
					_btn_consult_del.Click -= handler;
				}
				_btn_consult_del = value;
				if (_btn_consult_del != null) {
					_btn_consult_del.Click += handler;
				}
			}
		}

		private C1.Win.C1Input.C1TextBox _c1tbx_time;
		internal virtual C1.Win.C1Input.C1TextBox c1tbx_time {
			get { return _c1tbx_time; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				KeyPressEventHandler key_press_handler = c1tbx_time_KeyPress;
				EventHandler leave_handler = c1tbx_time_Leave;
				EventHandler enter_handler = c1tbx_time_Enter;
				EventHandler text_changed_handler = c1tbx_time_TextChanged;
				if (_c1tbx_time != null) {
					_c1tbx_time.KeyPress -= key_press_handler;
					_c1tbx_time.Leave -= leave_handler;
					_c1tbx_time.Enter -= enter_handler;
					_c1tbx_time.TextChanged -= text_changed_handler;
				}
				_c1tbx_time = value;
				if (_c1tbx_time != null) {
					_c1tbx_time.KeyPress += key_press_handler;
					_c1tbx_time.Leave += leave_handler;
					_c1tbx_time.Enter += enter_handler;
					_c1tbx_time.TextChanged += text_changed_handler;
				}
			}
		}

		internal virtual Label Label3 { get; set; }

		private Button _btn_close;
		internal virtual Button btn_close {
			get { return _btn_close; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_close_Click;
				if (_btn_close != null) {
					_btn_close.Click -= handler;
				}
				_btn_close = value;
				if (_btn_close != null) {
					_btn_close.Click += handler;
				}
			}
		}

		private Button _btn_edit;
		internal virtual Button btn_edit {
			get { return _btn_edit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_edit_Click;
				if (_btn_edit != null) {
					_btn_edit.Click -= handler;
				}
				_btn_edit = value;
				if (_btn_edit != null) {
					_btn_edit.Click += handler;
				}
			}
		}

		internal virtual Label lbl_msg1 { get; set; }

		private Button _btn_now;
		internal virtual Button btn_now {
			get { return _btn_now; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				PaintEventHandler paint_handler = btn_now_Paint;
				EventHandler click_handler = btn_now_Click;
				if (_btn_now != null) {
					_btn_now.Paint -= paint_handler;
					_btn_now.Click -= click_handler;
				}
				_btn_now = value;
				if (_btn_now != null) {
					_btn_now.Paint += paint_handler;
					_btn_now.Click += click_handler;
				}
			}
		}

		internal virtual Label lbl_attending { get; set; }

		private Button _btn_add;
		internal virtual Button btn_add {
			get { return _btn_add; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_add_Click;
				if (_btn_add != null) {
					_btn_add.Click -= handler;
				}
				_btn_add = value;
				if (_btn_add != null) {
					_btn_add.Click += handler;
				}
			}
		}

		internal virtual Label lbl_msg2 { get; set; }

		private ComboBox _cbbx_cate_mid;
		internal virtual ComboBox cbbx_cate_mid {
			get { return _cbbx_cate_mid; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = cbbx_cate_mid_SelectedIndexChanged;
				if (_cbbx_cate_mid != null) {
					_cbbx_cate_mid.SelectedIndexChanged -= handler;
				}
				_cbbx_cate_mid = value;
				if (_cbbx_cate_mid != null) {
					_cbbx_cate_mid.SelectedIndexChanged += handler;
				}
			}
		}

		internal virtual Label Label5 { get; set; }

		private Button _btn_undo;
		internal virtual Button btn_undo {
			get { return _btn_undo; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				PaintEventHandler handler = btn_Paint;
				if (_btn_undo != null) {
					_btn_undo.Paint -= handler;
				}
				_btn_undo = value;
				if (_btn_undo != null) {
					_btn_undo.Paint += handler;
				}
			}
		}

		internal virtual Label lbl_consult_date { get; set; }

		private Button _btn_add_select_date;
		internal virtual Button btn_add_select_date {
			get { return _btn_add_select_date; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = btn_add_select_date_Click;
				if (_btn_add_select_date != null) {
					_btn_add_select_date.Click -= handler;
				}
				_btn_add_select_date = value;
				if (_btn_add_select_date != null) {
					_btn_add_select_date.Click += handler;
				}
			}
		}

		#region 固定値
		const int CW_HINBAN = 70;
		#endregion 固定値

		#region プロパティ
		/// <summary>ペットID</summary>
		int pet_id;
		string client_code;
		/// <summary>カテゴリマスター</summary>
		System.Data.DataTable dt_categories;
		/// <summary>開始日</summary>
		string start_date;
		internal bool _is_ok;
		System.Data.DataRow edit_row;
		Point focus_location;
		string origin_data;
		int origin_selection_start;
		int origin_cursor_index;
		List<string> dt_combo_term;
		System.Data.DataTable dt_preset;
		bool init_start;
		int combo_lock;

		#endregion プロパティ

		#region コンストラクタ
		public DialogEkarteMedicalRecord(int pet_id, string start_date)
		{
			this.Load += new EventHandler(Form_Load);

			this.pet_id = -1;
			this.client_code = "";
			this.dt_categories = null;
			this.start_date = "";
			this._is_ok = false;
			this.edit_row = null;
			this.focus_location = new Point();
			this.origin_data = null;
			this.origin_selection_start = 0;
			this.origin_cursor_index = 0;
			this.dt_combo_term = new List<string>();
			this.dt_preset = new System.Data.DataTable();
			this.init_start = false;
			this.combo_lock = 1;

			InitializeComponent();

			// 来院日を退避
			this.pet_id = pet_id;
			this.start_date = start_date;
		}
		#endregion コンストラクタ
		#region イベント
		private void btn_close_Click(object sender, EventArgs e)
		{
			this.Close();
		}

		/// <summary>医療カテゴリ情報を削除する</summary>
		private void delete_medical_record_jobs(SqlCommand cmd, int consult_num)
		{
			try {
				List<int> ls_del_kinsf = new List<int>();

				foreach (System.Data.DataRow dt_row in this.dt_categories.Rows) {
					int kinsf_num = -1;
					if (Information.IsNumeric(dt_row[(string)global::g.kk.ankh()]) == true) {
						kinsf_num = Conversions.ToInteger(dt_row[(string)global::g.kk.ankh()]);
					} else {
						kinsf_num = -1;
					}

					if (kinsf_num != -1) {
						ls_del_kinsf.Add(kinsf_num);
					}
				}

				if (ls_del_kinsf.Count > 0) {
					StringBuilder SQL_str = new StringBuilder();
					SQL_str.Append((string)global::g.kk.yyl() + global::w.ac.TBL_MEDICAL_TERM);
					SQL_str.Append((string)global::g.kk.aytx());
					int loopTo = ls_del_kinsf.Count - 1;
					for (int i = 0; i <= loopTo; i++) {
						SQL_str.Append(((i != 0) ? (string)global::g.kk.ypo() : "") + Conversions.ToString(ls_del_kinsf[i]));
					}
					SQL_str.Append((string)global::g.kk.ytg());
					cmd.CommandText = SQL_str.ToString();
					cmd.ExecuteNonQuery();
				}

				cmd.CommandText = (string)global::g.kk.yyl() + global::w.ac.TBL_MEDICAL_TERM + (string)global::g.kk.ypz() + Conversions.ToString(consult_num) + (string)global::g.kk.yqa();
				cmd.ExecuteNonQuery();
			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
		}
		/// <summary>来院履歴を新規登録する</summary>
		private int add_consult_history(SqlCommand cmd, System.Data.DataRow dr)
		{
			int consult_num = -1;

			try {
				StringBuilder SQL_str = new StringBuilder();
				SQL_str.Append((string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY);
				SQL_str.Append((string)global::g.kk.yht());
				SQL_str.Append((string)global::g.kk.yha());
				SQL_str.Append((string)global::g.kk.zge());
				SQL_str.Append((string)global::g.kk.amyu());
				SQL_str.Append((string)global::g.kk.amyv());
				SQL_str.Append((string)global::g.kk.amyw());
				SQL_str.Append((string)global::g.kk.amyx());
				SQL_str.Append((string)global::g.kk.amyy());
				SQL_str.Append((string)global::g.kk.amyz());
				SQL_str.Append((string)global::g.kk.ayst());
				SQL_str.Append((string)global::g.kk.amza());
				SQL_str.Append((string)global::g.kk.amzb());
				SQL_str.Append((string)global::g.kk.zfh());
				SQL_str.Append(Conversions.ToString(this.pet_id));
				SQL_str.Append((string)global::g.kk.zfi() + this.client_code + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.ahbi()]) + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhq());
				SQL_str.Append((string)global::g.kk.aelg());
				SQL_str.Append((string)global::g.kk.zhq());
				SQL_str.Append((string)global::g.kk.zfi() + DateTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.ycw());
				SQL_str.Append((string)global::g.kk.yqa());
				SQL_str.Append((string)global::g.kk.algc());
				cmd.CommandText = SQL_str.ToString();
				consult_num = Conversions.ToInteger(cmd.ExecuteScalar());

			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
			return consult_num;
		}
		/// <summary>医療履歴登録
		/// </summary>
		/// <param name="cmd"></param>
		/// <param name="dr"></param>
		/// <returns></returns>
		private int add_data_medical_info(SqlCommand cmd, System.Data.DataRow dr)
		{
			int kinsf_num = -1;
			try {
				int consult_num = Conversions.ToInteger(dr[(string)global::g.kk.ahax()]);
				string value1 = (Information.IsNumeric(dr[(string)global::g.kk.ahba()]) ? Conversions.ToString(dr[(string)global::g.kk.ahba()]) : "");
				string value2 = (Information.IsNumeric(dr[(string)global::g.kk.anwc()]) ? Conversions.ToString(dr[(string)global::g.kk.anwc()]) : "");
				string value3 = (Information.IsNumeric(dr[(string)global::g.kk.anwd()]) ? Conversions.ToString(dr[(string)global::g.kk.anwd()]) : "");
				string value4 = (Information.IsNumeric(dr[(string)global::g.kk.anwe()]) ? Conversions.ToString(dr[(string)global::g.kk.anwe()]) : "");
				// 各項目が入力されていない場合は、登録しない
				if (value1 == "" && value2 == "" && value3 == "" && value4 == "")
					kinsf_num = -1;
				else {
					StringBuilder SQL_str = new StringBuilder();
					SQL_str.Append((string)global::g.kk.zej() + global::w.ac.TBL_MEDICAL_INFO);
					SQL_str.Append((string)global::g.kk.yht());
					SQL_str.Append((string)global::g.kk.ahax());
					SQL_str.Append((string)global::g.kk.zgd());
					SQL_str.Append((string)global::g.kk.angg());
					SQL_str.Append((string)global::g.kk.angh());
					SQL_str.Append((string)global::g.kk.angi());
					SQL_str.Append((string)global::g.kk.angj());
					SQL_str.Append((string)global::g.kk.angk());
					SQL_str.Append((string)global::g.kk.angl());
					SQL_str.Append((string)global::g.kk.zfh());
					SQL_str.Append(Conversions.ToString(consult_num));
					SQL_str.Append((string)global::g.kk.ypo() + Conversions.ToString(this.pet_id));
					SQL_str.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.aytw()]).Replace("'", "''") + (string)global::g.kk.ydw());
					SQL_str.Append((string)global::g.kk.zfi() + ((value1 != "") ? value1 : (string)global::g.kk.absg()) + (string)global::g.kk.ydw());
					SQL_str.Append((string)global::g.kk.zfi() + ((value2 != "") ? value2 : (string)global::g.kk.absg()) + (string)global::g.kk.ydw());
					SQL_str.Append((string)global::g.kk.zfi() + ((value3 != "") ? value3 : (string)global::g.kk.absg()) + (string)global::g.kk.ydw());
					SQL_str.Append((string)global::g.kk.zfi() + ((value4 != "") ? value4 : (string)global::g.kk.absg()) + (string)global::g.kk.ydw());
					SQL_str.Append((string)global::g.kk.zhs());
					SQL_str.Append((string)global::g.kk.ycw());
					SQL_str.Append((string)global::g.kk.yqa());
					SQL_str.Append((string)global::g.kk.algc());
					cmd.CommandText = SQL_str.ToString();
					kinsf_num = Conversions.ToInteger(cmd.ExecuteScalar());
				}

			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
			return kinsf_num;
		}
		/// <summary>医療カテゴリ情報を新規登録する</summary>
		private int add_data_medical_job(SqlCommand cmd, System.Data.DataRow dr)
		{
			int ret = -1;
			try {
				int kinsf_num;
				if (Information.IsNumeric(dr[(string)global::g.kk.ankh()]) == true) {
					kinsf_num = Conversions.ToInteger(dr[(string)global::g.kk.ankh()]);
				} else {
					kinsf_num = -1;
				}
				StringBuilder sb = new StringBuilder();
				sb.Append((string)global::g.kk.zej() + global::w.ac.TBL_MEDICAL_TERM);
				sb.Append((string)global::g.kk.yht());
				sb.Append((string)global::g.kk.ahax());
				sb.Append((string)global::g.kk.zgd());
				sb.Append((string)global::g.kk.amya());
				sb.Append((string)global::g.kk.amyb());
				sb.Append((string)global::g.kk.amyc());
				sb.Append((string)global::g.kk.amyd());
				sb.Append((string)global::g.kk.amye());
				sb.Append((string)global::g.kk.amyf());
				sb.Append((string)global::g.kk.zfh());
				sb.Append(Conversions.ToString(dr[(string)global::g.kk.ahax()]));
				sb.Append((string)global::g.kk.ypo() + Conversions.ToString(this.pet_id));
				sb.Append((string)global::g.kk.ypo() + ((kinsf_num != -1) ? Conversions.ToString(kinsf_num) : (string)global::g.kk.absg()));
				sb.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.ansg()]).Replace("'", "''") + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.ansh()]).Replace("'", "''") + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.ansi()]).Replace("'", "''") + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.zfi() + Conversions.ToString(dr[(string)global::g.kk.aytv()]).Replace("'", "''") + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.zfi() + DateTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.ycw());
				sb.Append((string)global::g.kk.yqa());
				sb.Append((string)global::g.kk.algc());
				cmd.CommandText = sb.ToString();
				ret = Conversions.ToInteger(cmd.ExecuteScalar());
			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
			return ret;
		}
		/// <summary>診療記録を削除する</summary>
		private void delete_medical_record(int record_num)
		{
			if (!global::w.EtcFunction.CheckLicense(true)) {
				return;
			}
			if (MessageBox.Show((string)global::g.kk.ayto(), (string)global::g.kk.aghz(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes) {
				return;
			}

			System.Data.DataRow[] selected_data = this.dt_categories.Select((string)global::g.kk.aytf() + Conversions.ToString(record_num));
			if (selected_data.Length > 0) {
				System.Data.DataRow dr = selected_data[0];
				try {
					using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1)) {
						cn.Open();
						SqlCommand cmd = cn.CreateCommand();
						cmd.Transaction = cn.BeginTransaction();
						int kinsf_num;
						if (Information.IsNumeric(dr[(string)global::g.kk.ankh()]) == true) {
							kinsf_num = Conversions.ToInteger(dr[(string)global::g.kk.ankh()]);
						} else {
							kinsf_num = -1;
						}

						if (kinsf_num != -1) {
							cmd.CommandText = (string)global::g.kk.yyl() + global::w.ac.TBL_MEDICAL_INFO + (string)global::g.kk.angq() + Conversions.ToString(kinsf_num) + (string)global::g.kk.yqa();
							cmd.ExecuteNonQuery();
						}
						cmd.CommandText = (string)global::g.kk.yyl() + global::w.ac.TBL_MEDICAL_TERM + (string)global::g.kk.aysy() + Conversions.ToString(record_num) + (string)global::g.kk.yqa();
						cmd.ExecuteNonQuery();

						cmd.Transaction.Commit();
					}
					global::w.EtcFunction.ShowNotice((string)global::g.kk.aytq(), My.MyProject.Forms.MDIParentStart);
				} catch (Exception ex) {
					MessageBox.Show((string)global::g.kk.anmd() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}
			}
			load_from_db();
		}

		private void c1fg_term_list_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			C1.Win.C1FlexGrid.HitTestInfo ht = grid.HitTest(e.X, e.Y);

			int hi = ht.Row;
			if (hi < grid.Rows.Fixed || hi > grid.Rows.Count - 1)
				e.Cancel = true;
		}
		private void restore_data_entry(TextBox tbx)
		{
			if (this.origin_data != null) {
				tbx.Focus();
				tbx.TextChanged -= data_entry_change;
				tbx.Text = this.origin_data;
				tbx.TextChanged += data_entry_change;
				tbx.SelectionStart = this.origin_selection_start;
				global::w.EtcFunction.cursol_move_index_of_textbox(tbx, this.origin_cursor_index);
				this.origin_data = null;
				this.origin_selection_start = 0;
				this.origin_cursor_index = 0;
			}
		}
		private void data_entry_change(object sender, System.EventArgs e)
		{
			this.origin_data = null;
			this.origin_selection_start = 0;
			this.origin_cursor_index = 0;
		}
		private void btn_Paint(object sender, PaintEventArgs e)
		{
			Button sel_btn = (Button)sender;
			e.Graphics.DrawString((string)global::g.kk.ayft(), sel_btn.Font, (sel_btn.Enabled == false) ? Brushes.DimGray : Brushes.Black, new Point(4, 2));
		}

		#endregion イベント
		private void c1tbx_time_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r') {
				e.Handled = true;
				SendKeys.Send((string)global::g.kk.abos());
			}
		}
		private void tbx_Validating(object sender, System.ComponentModel.CancelEventArgs e)
		{
			this.focus_location = global::w.EtcFunction.get_cursor_position();
		}
		private void c1tbx_time_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void cbbx_attend_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void tbx_bw_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void tbx_bt_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void tbx_p_rate_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void tbx_r_rate_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}
		private void tbx_text_TextChanged(object sender, EventArgs e)
		{
			if (this.combo_lock == 1)
				set_edit_state(3);
		}

		private void btn_now_Paint(object sender, PaintEventArgs e)
		{
			e.Graphics.DrawString((string)global::g.kk.ayth(), ((Button)sender).Font, Brushes.Black, 1, 1);
		}

		/// <summary>担当者一覧を取得する</summary>
		private string[] get_attend_items()
		{
			List<string> items = new List<string>();
			try {
				using (SqlDataAdapter da_clinic = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_CLINIC, global::w.ac.ConnectionString2)) {
					System.Data.DataTable dt_clinic = new System.Data.DataTable();
					da_clinic.Fill(dt_clinic);
					if (dt_clinic.Rows.Count > 0) {
						string clinic_name = Conversions.ToString(dt_clinic.Rows[0][(string)global::g.kk.zde()]);
						string clinic_code = Conversions.ToString(dt_clinic.Rows[0][(string)global::g.kk.zdf()]);
						items.Add(clinic_code + Strings.Space(Math.Max(0, 5 - global::w.EtcFunction.GetByteSizeFromString(clinic_code))) + clinic_name);
					}
				}
				using (SqlDataAdapter da_vet = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_VET + (string)global::g.kk.zdd(), global::w.ac.ConnectionString2)) {
					System.Data.DataTable dt_vet = new System.Data.DataTable();
					da_vet.Fill(dt_vet);
					foreach (System.Data.DataRow dr in dt_vet.Rows) {
						string vet_code = Conversions.ToString(dr[(string)global::g.kk.zdi()]);
						items.Add(vet_code + Strings.Space(Math.Max(0, 5 - global::w.EtcFunction.GetByteSizeFromString(vet_code))) + Conversions.ToString(dr[(string)global::g.kk.aana()]));
					}
				}
				using (SqlDataAdapter da_staff = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_STAFF + (string)global::g.kk.aamy(), global::w.ac.ConnectionString2)) {
					System.Data.DataTable dt_staff = new System.Data.DataTable();
					da_staff.Fill(dt_staff);
					foreach (System.Data.DataRow dr in dt_staff.Rows) {
						string staff_code = Conversions.ToString(dr[(string)global::g.kk.aytg()]);
						items.Add(staff_code + Strings.Space(Math.Max(0, 5 - global::w.EtcFunction.GetByteSizeFromString(staff_code))) + Conversions.ToString(dr[(string)global::g.kk.aamx()]));
					}
				}
			} catch (Exception ex) {
				MessageBox.Show((string)global::g.kk.aguh() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			return items.ToArray();
		}

		/// <summary>指定日の来院番号を取得する(無ければ登録する)</summary>
		private int get_consult_num(SqlCommand cmd, string consult_day)
		{
			int consult_num = -1;
			try {
				System.Data.DataTable dt = new System.Data.DataTable();
				cmd.CommandText = (string)global::g.kk.apmk() + global::w.ac.TBL_CONSULT_HISTORY + (string)global::g.kk.ypz() + Conversions.ToString(this.pet_id) + (string)global::g.kk.amzw() + consult_day + (string)global::g.kk.aapp();
				dt.Load(cmd.ExecuteReader());
				if (dt.Rows.Count > 0) {
					consult_num = Conversions.ToInteger(dt.Rows[0][(string)global::g.kk.ahax()]);
				} else {
					consult_num = add_consult_history(cmd, consult_day);
				}
			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
			return consult_num;
		}

		/// <summary>来院履歴を新規登録する</summary>
		private int add_consult_history(SqlCommand cmd, string consult_day)
		{
			int consult_num = -1;
			try {
				StringBuilder SQL_str = new StringBuilder();
				SQL_str.Append((string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY);
				SQL_str.Append((string)global::g.kk.yht());
				SQL_str.Append((string)global::g.kk.yha());
				SQL_str.Append((string)global::g.kk.zge());
				SQL_str.Append((string)global::g.kk.amyu());
				SQL_str.Append((string)global::g.kk.amyv());
				SQL_str.Append((string)global::g.kk.amyw());
				SQL_str.Append((string)global::g.kk.amyx());
				SQL_str.Append((string)global::g.kk.amyy());
				SQL_str.Append((string)global::g.kk.amyz());
				SQL_str.Append((string)global::g.kk.ayst());
				SQL_str.Append((string)global::g.kk.amza());
				SQL_str.Append((string)global::g.kk.amzb());
				SQL_str.Append((string)global::g.kk.zfh());
				SQL_str.Append(Conversions.ToString(this.pet_id));
				SQL_str.Append((string)global::g.kk.zfi() + this.client_code + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.zfi() + consult_day + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhr());
				SQL_str.Append((string)global::g.kk.zhq());
				SQL_str.Append((string)global::g.kk.aelg());
				SQL_str.Append((string)global::g.kk.zhq());
				SQL_str.Append((string)global::g.kk.zfi() + DateTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				SQL_str.Append((string)global::g.kk.ycw());
				SQL_str.Append((string)global::g.kk.yqa());
				SQL_str.Append((string)global::g.kk.algc());
				cmd.CommandText = SQL_str.ToString();
				consult_num = Conversions.ToInteger(cmd.ExecuteScalar());
			} catch (Exception ex) {
				throw new Exception(ex.Message);
			}
			return consult_num;
		}

		private void btn_add_today_Click(object sender, System.EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true)) {
				return;
			}
			add_today();
		}
		private void SelectFormSelectConsultDay_FormClosed(object sender, FormClosedEventArgs e)
		{
			FormSelectConsultDay s = (FormSelectConsultDay)sender;
			bool is_ok = s.is_ok;
			string selected_day = s.selected_day;
			s.Visible = false;
			s.Dispose();
			if (is_ok)
				add_new_consult_day(selected_day);
		}
	}
}
