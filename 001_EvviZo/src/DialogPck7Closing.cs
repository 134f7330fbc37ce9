/*
 * Modal dialog whose window close command is disabled. Each button stores a Result and closes the
 * form, and showDialog returns that Result, which stays Cancel if no button set it. Two query
 * helpers read today's rows of AppConfig.TBL_SALES and combine them with rows from a joined
 * history query to collect patients that appear more than once, returning null when there are
 * none. The output button turns the two pending-spec tables held in fields into text, puts it on
 * the clipboard, starts the program at Module1.EXCEL_PATH and pastes into it with a keystroke.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using AppConfig = App.Settings.AppConfig;
namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogPck7Closing : System.Windows.Forms.Form
	{
		/// <summary>
		/// Records which button ended the dialog; showDialog hands it back to the caller.
		/// </summary>
		internal enum Result
		{
			MoveSpecList,
			Close,
			Cancel
		}
		
		#region "プロパティ"
		internal virtual System.Windows.Forms.Panel Panel1
		{
			get { return _Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)] set { _Panel1 = value; }
			}
			/// <summary>
			/// The setter moves btn_cancel_Click from the old button to the new one, so reassigning
			/// the control never leaves the handler on two buttons or on none; the newly built
			/// delegate still unsubscribes because delegates compare equal by target and method.
			/// </summary>
			internal virtual System.Windows.Forms.Button btn_cancel
			{
				get { return _btn_cancel; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				set
				{
					System.EventHandler EventHandler1 = new System.EventHandler(this.btn_cancel_Click);
					if (_btn_cancel != null)
					{
						_btn_cancel.Click -= EventHandler1;
					}
					_btn_cancel = value;
					if (_btn_cancel != null)
					{
						_btn_cancel.Click += EventHandler1;
					}
				}
			}
			/// <summary>
			/// Unlike the other button setters, this one attaches no handler, so a click on btn_ok
			/// leaves _dialog_result unchanged.
			/// </summary>
			internal virtual System.Windows.Forms.Button btn_ok
			{
				get { return _btn_ok; }
				[MethodImpl(MethodImplOptions.Synchronized)] set { _btn_ok = value; }
				}
				internal virtual System.Windows.Forms.Button btn_close
				{
					get { return _btn_close; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					set
					{
						System.EventHandler EventHandler1 = new System.EventHandler(this.btn_close_Click);
						if (_btn_close != null)
						{
							_btn_close.Click -= EventHandler1;
						}
						_btn_close = value;
						if (_btn_close != null)
						{
							_btn_close.Click += EventHandler1;
						}
					}
				}
				internal virtual System.Windows.Forms.PictureBox pbx_icon
				{
					get { return _pbx_icon; }
					[MethodImpl(MethodImplOptions.Synchronized)] set { _pbx_icon = value; }
					}
					internal virtual System.Windows.Forms.Label lbl_msg1
					{
						get { return _lbl_msg1; }
						[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_msg1 = value; }
						}
						internal virtual System.Windows.Forms.Button btn_move_speclist
						{
							get { return _btn_move_speclist; }
							[MethodImpl(MethodImplOptions.Synchronized)]
							set
							{
								System.EventHandler EventHandler1 = new System.EventHandler(this.btn_move_speclist_Click);
								if (_btn_move_speclist != null)
								{
									_btn_move_speclist.Click -= EventHandler1;
								}
								_btn_move_speclist = value;
								if (_btn_move_speclist != null)
								{
									_btn_move_speclist.Click += EventHandler1;
								}
							}
						}
						internal virtual System.Windows.Forms.Label lbl_spec_count
						{
							get { return _lbl_spec_count; }
							[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_spec_count = value; }
							}
							internal virtual System.Windows.Forms.Label lbl_msg2
							{
								get { return _lbl_msg2; }
								[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_msg2 = value; }
								}
								internal virtual System.Windows.Forms.Label Label1
								{
									get { return _Label1; }
									[MethodImpl(MethodImplOptions.Synchronized)] set { _Label1 = value; }
									}
									internal virtual System.Windows.Forms.Label Label2
									{
										get { return _Label2; }
										[MethodImpl(MethodImplOptions.Synchronized)] set { _Label2 = value; }
										}
										internal virtual System.Windows.Forms.Label Label3
										{
											get { return _Label3; }
											[MethodImpl(MethodImplOptions.Synchronized)] set { _Label3 = value; }
											}
											internal virtual System.Windows.Forms.Label Label4
											{
												get { return _Label4; }
												[MethodImpl(MethodImplOptions.Synchronized)] set { _Label4 = value; }
												}
												internal virtual System.Windows.Forms.Label lbl_spec_count_hosp
												{
													get { return _lbl_spec_count_hosp; }
													[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_spec_count_hosp = value; }
													}
													internal virtual System.Windows.Forms.Label lbl_spec_count_visitor
													{
														get { return _lbl_spec_count_visitor; }
														[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_spec_count_visitor = value; }
														}
														internal virtual System.Windows.Forms.Panel pnl_pend_spec
														{
															get { return _pnl_pend_spec; }
															[MethodImpl(MethodImplOptions.Synchronized)] set { _pnl_pend_spec = value; }
															}
															internal virtual PanelEx pnl_dupe
															{
																get { return _pnl_dupe; }
																[MethodImpl(MethodImplOptions.Synchronized)] set { _pnl_dupe = value; }
																}
																internal virtual System.Windows.Forms.Button btn_output_dupe
																{
																	get { return _btn_output_dupe; }
																	[MethodImpl(MethodImplOptions.Synchronized)]
																	set
																	{
																		System.EventHandler EventHandler1 = new System.EventHandler(this.btn_output_dupe_Click);
																		if (_btn_output_dupe != null)
																		{
																			_btn_output_dupe.Click -= EventHandler1;
																		}
																		_btn_output_dupe = value;
																		if (_btn_output_dupe != null)
																		{
																			_btn_output_dupe.Click += EventHandler1;
																		}
																	}
																}
																internal virtual System.Windows.Forms.Label lbl_dupe_msg
																{
																	get { return _lbl_dupe_msg; }
																	[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_dupe_msg = value; }
																	}
																	internal virtual System.Windows.Forms.Label lbl_dupe_cap
																	{
																		get { return _lbl_dupe_cap; }
																		[MethodImpl(MethodImplOptions.Synchronized)] set { _lbl_dupe_cap = value; }
																		}
																		#endregion
																		#region "フィールド"
																		/// <summary>
																		/// Win32 class style that disables the window's Close
																		/// command; CreateParams ORs it into the class style.
																		/// </summary>
																		private const int CS_NOCLOSE = 0x200;
																		private IContainer components = null;
																		/// <summary>
																		/// Written by the button handlers just before Close
																		/// and read by showDialog once the modal loop
																		/// returns.
																		/// </summary>
																		private Result _dialog_result;
																		private System.Drawing.Icon _spec_icon;
																		/// <summary>
																		/// Rows listed by btn_output_dupe_Click; while null
																		/// or empty, that section of the output is skipped.
																		/// </summary>
																		private DataTable _dt_pend_spec_hosp;
																		private DataTable _dt_pend_spec_visitor;
		#endregion
		#region "初期化・破棄"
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
				// Runs in finally so the form's own resources are released even if disposing the
				// component container throws.
				base.Dispose(disposing);
			}
		}
		protected override CreateParams CreateParams
		{
			[System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags = System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)]
			get
			{
				CreateParams cp = base.CreateParams;
				// OR keeps the class style bits the base form already set and only adds
				// CS_NOCLOSE.
				cp.ClassStyle = cp.ClassStyle | CS_NOCLOSE;
				return cp;
			}
		}
		/// <summary>
		/// Hooks Shown and Load, makes Cancel the default result so closing without a button
		/// reports Cancel, and leaves both pending-spec tables null until they are assigned.
		/// </summary>
		public DialogPck7Closing()
		{Shown += new System.EventHandler(DialogPck7Closing_Shown);Load += new System.EventHandler(DialogPck7Closing_Load);_dialog_result = Result.Cancel;_spec_icon = System.Drawing.SystemIcons.Asterisk;_dt_pend_spec_hosp = null;_dt_pend_spec_visitor = null;InitializeComponent();
		}

	#endregion
	#region "メソッド"
	/// <summary>
	/// Each handler stores its Result before calling Close, because showDialog reads _dialog_result
	/// as soon as the modal loop ends.
	/// </summary>
	private void btn_move_speclist_Click(object sender, System.EventArgs e)
	{
		_dialog_result = Result.MoveSpecList;
		Close();
	}

	private void btn_close_Click(object sender, System.EventArgs e)
	{
		_dialog_result = Result.Close;
		Close();
	}

	private void btn_cancel_Click(object sender, System.EventArgs e)
	{
		_dialog_result = Result.Cancel;
		Close();
	}

	/// <summary>
	/// カルテダイアログとして表示し、押下されたボタンを返します
	/// </summary>
	/// <returns>押下されたボタン(Result)</returns>
	/// <remarks></remarks>
	internal Result showDialog()
	{
		// Blocks until the form closes; the form's own DialogResult is ignored in favour of
		// _dialog_result.
		this.ShowDialog();
		return this._dialog_result;
	}

	private static string EscapeQuote(string value)
	{
		// Doubles single quotes so a value can sit inside a quoted literal in DataTable.Select
		// filters and in the SQL text built below; null is returned unchanged.
		return value == null ? value : value.Replace("'", "''");
	}

	/// <summary>
	/// 重複患者をデータテーブルに展開して返します
	/// </summary>
	/// <returns>重複患者一覧のデータテーブル</returns>
	/// <remarks></remarks>
	private DataTable dupePatientArray()
	{
		// Stays null when there are no duplicates and is reset to null on any error, so callers
		// cannot tell the two cases apart.
		DataTable returnDt = null;
		try
		{
			DataTable dt = new DataTable();
			string cmd = Module1.SELECT + AppConfig.TBL_SALES + Module1.WHERE_TREAT_DATE_2 + DateAndTime.Today.ToString(Module1.DATE_FORMAT_SQL) + Module1.END_CLAUSE;
			using (SqlDataAdapter da = new SqlDataAdapter(cmd, AppConfig.ConnectionString))
				da.Fill(dt);
			// No rows today means no duplicates, so return null before any further query is run.
			if ((dt.Rows.Count == 0)) return returnDt;

			// 患者一意キー
			DataView dv = new DataView(dt);
			// Keeps one row per distinct owner/patient pair; since dt has at least one row here,
			// this table is never empty, so the OR list built below always has at least one term.
			DataTable filterdTable = dv.ToTable(true, Module1.OWNER_ID_COL, Module1.PATIENT_ID_COL);

			// Same schema as dt, so the ImportRow calls below keep today's columns.
			DataTable dupePatient = dt.Clone();
			foreach (DataRow dupeRow in filterdTable.Rows)
			{
				string ownerId = Information.IsDBNull(dupeRow[Module1.OWNER_ID_COL]) ? "" : Conversions.ToString(dupeRow[Module1.OWNER_ID_COL]);
				string patientId = Information.IsDBNull(dupeRow[Module1.PATIENT_ID_COL]) ? "" : Conversions.ToString(dupeRow[Module1.PATIENT_ID_COL]);
				DataRow[] tmpDataRowArray = dt.Select(Module1.WHERE_FROM_OWNER_PAT_JOINER + EscapeQuote(ownerId) + Module1.WHERE_FROM_PAT_ID_JOINER + EscapeQuote(patientId) + "'");
				// Only pairs seen at least twice today are kept: if owner A, patient 1 has three
				// rows today, all three are imported; a pair with one row is skipped.
				if ((tmpDataRowArray.Length >= 2))
				{
					for (int i = 0, loopTo = tmpDataRowArray.Length - 1; i <= loopTo; i++)
						dupePatient.ImportRow(tmpDataRowArray[i]);
				}
			}

			// 受診記録側の患者一意キーを取得
			DataTable newDupePatient = new DataTable();
			System.Text.StringBuilder sbSql = new System.Text.StringBuilder();
			sbSql.Append(Module1.SELECT + AppConfig.TBL_SALES);
			sbSql.Append(Module1.INNER_JOIN_TBL_SALES_BY_TREAT_ID);
			sbSql.Append(Module1.WHERE_DELETE_FLAG);
			// The history range runs from one month before today up to today.
			sbSql.Append(Module1.TREAT_DATE_TO + DateAndTime.Today.ToString(Module1.DATE_FORMAT_SQL) + Module1.TREAT_DATE_FROM + DateAndTime.Today.AddMonths(-1).ToString(Module1.DATE_FORMAT_SQL) + "'");
			sbSql.Append(Module1.WHERE_PAT_LIST_OPEN);
			// Appends one owner/patient condition per distinct pair, joined by OR_JOINER from the
			// second pair on.
			for (int i = 0, loopTo1 = filterdTable.Rows.Count - 1; i <= loopTo1; i++)
			{
				if ((i != 0))
				{
					sbSql.Append(Module1.OR_JOINER);
				}
				DataRow drTmp = filterdTable.Rows[i];
				string ownerId = Information.IsDBNull(drTmp[Module1.OWNER_ID_COL]) ? "" : Conversions.ToString(drTmp[Module1.OWNER_ID_COL]);
				string patientId = Information.IsDBNull(drTmp[Module1.PATIENT_ID_COL]) ? "" : Conversions.ToString(drTmp[Module1.PATIENT_ID_COL]);
				sbSql.Append(Module1.JOINER + EscapeQuote(ownerId) + Module1.WHERE_FROM_PAT_ID_JOINER + EscapeQuote(patientId) + Module1.QUOTE_BRACKET_CLOSE);
			}
			sbSql.Append(Module1.BRACKET_CLOSE);
			sbSql.Append(Module1.GROUP_BY_CLAUSE);
			sbSql.Append(Module1.HAVING_COUNT);
			// A failure of the history query is swallowed, leaving newDupePatient empty, so the
			// result then falls back to today's duplicates only.
			try
			{
				using (SqlDataAdapter da = new SqlDataAdapter(sbSql.ToString(), AppConfig.ConnectionString))
					da.Fill(newDupePatient);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			if ((newDupePatient.Rows.Count == 0) & (dupePatient.Rows.Count == 0))
				return returnDt;

			// Result order is history rows first, then today's rows collected in dupePatient.
			if (newDupePatient.Rows.Count > 0)
			{
				if ((returnDt == null))
					returnDt = dt.Clone();
				foreach (DataRow dupeRow in newDupePatient.Rows)
				{
					returnDt.ImportRow(dupeRow);
					string ownerId = Information.IsDBNull(dupeRow[Module1.OWNER_ID_COL]) ? "" : Conversions.ToString(dupeRow[Module1.OWNER_ID_COL]);
					string patientId = Information.IsDBNull(dupeRow[Module1.PATIENT_ID_COL]) ? "" : Conversions.ToString(dupeRow[Module1.PATIENT_ID_COL]);

					DataRow[] tmpDataRowArray = dupePatient.Select(Module1.WHERE_FROM_OWNER_PAT_JOINER + EscapeQuote(ownerId) + Module1.WHERE_FROM_PAT_ID_JOINER + EscapeQuote(patientId) + "'");
					// Today's rows are added only for pairs not already collected as same-day
					// duplicates, so a pair with both history and two rows today is not imported
					// twice.
					if ((tmpDataRowArray.Length == 0))
					{
						tmpDataRowArray = dt.Select(Module1.WHERE_FROM_OWNER_PAT_JOINER + EscapeQuote(ownerId) + Module1.WHERE_FROM_PAT_ID_JOINER + EscapeQuote(patientId) + "'");
						for (int i = 0, loopTo2 = tmpDataRowArray.Length - 1; i <= loopTo2; i++)
							dupePatient.ImportRow(tmpDataRowArray[i]);
					}
				}
			}

			if ((dupePatient.Rows.Count > 0))
			{
				if ((returnDt == null))
					returnDt = dt.Clone();
				foreach (DataRow dupeRow in dupePatient.Rows)
					returnDt.ImportRow(dupeRow);
			}
		}


		catch (Exception ex)
		{
			// Any other failure is reported in a message box and yields null.
			ProjectData.SetProjectError(ex);
			Exception e = ex;
			System.Windows.Forms.MessageBox.Show("重複患者情報を取得中にエラーが発生しました。" + e.Message, Module1.MSTITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			returnDt = null;
			ProjectData.ClearProjectError();
		}
		return returnDt;
	}

	private DataTable getAbnormal()
	{
		DataTable dt = new DataTable();
		// Loads today's rows, filtered through WHERE_TREAT_DATE rather than the WHERE_TREAT_DATE_2
		// used by dupePatientArray.
		string cmd = Module1.SELECT + AppConfig.TBL_SALES + Module1.WHERE_TREAT_DATE + DateAndTime.Today.ToString(Module1.DATE_FORMAT_SQL) + Module1.END_CLAUSE;
		using (SqlDataAdapter da = new SqlDataAdapter(cmd, AppConfig.ConnectionString))
			da.Fill(dt);
		if (dt.Rows.Count == 0)
			return null;

		// 患者一意キーをListに展開
		List<string> customerArr = new List<string>();
		List<string> dupeCustomerArr = new List<string>();
		// dupeCustomerArr receives every distinct non-empty ID and customerArr only those seen
		// again; IDs P1, P2, P1, P1 give dupeCustomerArr [P1, P2] and customerArr [P1].
		foreach (DataRow cusRow in dt.Rows)
		{
			string cusId = Information.IsDBNull(cusRow[Module1.PATIENT_ID_COL]) ? "" : Conversions.ToString(cusRow[Module1.PATIENT_ID_COL]);
			// 患者ＩＤが""の場合処理しない
			if (Operators.CompareString(cusId, "", false) == 0)
				continue;

			if ((dupeCustomerArr.Contains(cusId) == false))
				dupeCustomerArr.Add(cusId);
			else if ((customerArr.Contains(cusId) == false))
				customerArr.Add(cusId);
		}

		// Only true when every row had an empty patient ID; this guarantees the IN list below has
		// at least one value.
		if ((dupeCustomerArr.Count == 0 & customerArr.Count == 0))
			return null;

		// 患者ＩＤの重複データを抽出
		DataTable dupeDt = new DataTable();
		// With no ID repeated today, dupeDt stays a schemaless table and the adapter Fill below
		// supplies its columns.
		if ((customerArr.Count > 0))
		{
			dupeDt = dt.Clone();
			foreach (string customer_id in customerArr)
			{
				// Copies every row of today's data for a patient ID that appears at least twice
				// today.
				DataRow[] dtrArr = dt.Select(Module1.WHERE_FROM_OWNER_ID_COL_CLOSE + EscapeQuote(customer_id) + "'");
				for (int i = 0, loopTo = dtrArr.Length - 1; i <= loopTo; i++)
				{
					DataRow dtr = (DataRow)dtrArr[i];
					dupeDt.ImportRow(dtr);
				}
			}
		}

		// 受診記録側の患者ＩＤを検索
		System.Text.StringBuilder sbSql = new System.Text.StringBuilder();
		sbSql.Append(Module1.SELECT + AppConfig.TBL_SALES);
		sbSql.Append(Module1.INNER_JOIN_TBL_SALES_BY_TREAT_ID);
		// The history window runs from one year before today up to today, a longer range than
		// dupePatientArray's one month.
		sbSql.Append(Module1.TREAT_DATE_TO_2 + DateAndTime.Today.ToString(Module1.DATE_FORMAT_SQL) + "'");
		sbSql.Append(Module1.AND_CLAUSE);
		sbSql.Append(Module1.TREAT_DATE_FROM_2 + DateAndTime.Today.AddYears(-1).ToString(Module1.DATE_FORMAT_SQL) + "'");
		sbSql.Append(Module1.HAVING_MANY);
		// Lists every distinct ID seen today, comma-separated and quoted.
		for (int i = 0, loopTo1 = dupeCustomerArr.Count - 1; i <= loopTo1; i++)
		{
			sbSql.Append((i != 0 ? Module1.COMMA : "") + "'" + EscapeQuote(dupeCustomerArr[i]) + "'");
		}
		sbSql.Append(Module1.BRACKET_CLOSE);
		sbSql.Append(Module1.GROUP_BY_CLAUSE);
		sbSql.Append(Module1.HAVING_COUNT);
		// A failure here is swallowed, and dupeDt then holds only today's repeated rows, if any.
		try
		{
			using (SqlDataAdapter da = new SqlDataAdapter(sbSql.ToString(), AppConfig.ConnectionString))
				da.Fill(dupeDt);
		}
		catch (Exception ex)
		{
			ProjectData.SetProjectError(ex);
			ProjectData.ClearProjectError();
		}
		// Null when neither today nor history shows a repeated patient.
		if (dupeDt.Rows.Count == 0 & customerArr.Count == 0)
			return null;

		// 受診記録側のみで重複した患者の当日データを追加
		if (dupeDt.Rows.Count > 0)
		{
			// Collects IDs found in dupeDt that were not repeated today, so only patients
			// duplicated through history alone get their today's rows appended.
			List<string> treatCustomerArr = new List<string>();
			foreach (DataRow treatRow in dupeDt.Rows)
			{
				string customerId = Conversions.ToString(treatRow[Module1.PATIENT_ID_COL]);
				if ((treatCustomerArr.Contains(customerId) == false) && (customerArr.Contains(customerId) == false))
					treatCustomerArr.Add(customerId);
			}
			foreach (string customerId in treatCustomerArr)
			{
				DataRow[] dtrArr = dt.Select(Module1.WHERE_FROM_OWNER_ID_COL_CLOSE + EscapeQuote(customerId) + "'");
				for (int i = 0, loopTo2 = dtrArr.Length - 1; i <= loopTo2; i++)
					dupeDt.ImportRow(dtrArr[i]);
			}
		}
		// Contains today's repeated rows, then history rows, then today's rows for history-only
		// patients, in that order.
		return dupeDt;
	}
		#endregion
	#region "イベント"
		private void btn_output_dupe_Click(object sender, System.EventArgs e)
		{
			// Builds the text pasted into the external program: the visitor section, the hosp
			// section, then two closing message lines.
			System.Text.StringBuilder sb = new System.Text.StringBuilder();

			if ((_dt_pend_spec_visitor != null))
			{
				if ((_dt_pend_spec_visitor.Rows.Count > 0))
				{
					sb.Append(Module1.DUPE_MSG1 + Module1.lang.CRLF);
					sb.Append(Module1.SIZE_TITLE + Module1.lang.CRLF);
					// A null filter returns every row, sorted by TEAM_NUMBER_SORT, so the output
					// is ordered by team number.
					foreach (DataRow dr in _dt_pend_spec_visitor.Select(null, Module1.TEAM_NUMBER_SORT))
					{
						string team_number = Conversions.ToString(dr[Module1.team_number_col]);
						string department = Conversions.ToString(dr[Module1.department_col]);
						string spec_print_id = Conversions.ToString(dr[Module1.spec_print_id_col]);
						string patient_id = Conversions.ToString(dr[Module1.PATIENT_ID_COL]);
						decimal spec_charge = Conversions.ToDecimal(dr[Module1.spec_medical_fee_col]);
						decimal spec_discount = Conversions.ToDecimal(dr[Module1.spec_discount_col]);

						// One line per row with six values joined by Module1.TAB; charge and
						// discount are formatted with N0_FORMAT.
						sb.Append(team_number + Module1.TAB + department + Module1.TAB + spec_print_id + Module1.TAB + patient_id + Module1.TAB + spec_charge.ToString(Module1.N0_FORMAT) + Module1.TAB + spec_discount.ToString(Module1.N0_FORMAT));
						sb.Append(Module1.lang.CRLF);
					}
					sb.Append(Module1.lang.CRLF);
				}
			}

			// This section gets no blank line of its own; the line end appended after it separates
			// it from the footer.
			if ((_dt_pend_spec_hosp != null))
			{
				if ((_dt_pend_spec_hosp.Rows.Count > 0))
				{
					sb.Append(Module1.DUPE_MSG2 + Module1.lang.CRLF);
					sb.Append(Module1.SIZE_TITLE + Module1.lang.CRLF);
					foreach (DataRow dr in _dt_pend_spec_hosp.Select(null, Module1.TEAM_NUMBER_SORT))
					{
						string team_number = Conversions.ToString(dr[Module1.team_number_col]);
						string department = Conversions.ToString(dr[Module1.department_col]);
						string spec_print_id = Conversions.ToString(dr[Module1.spec_print_id_col]);
						string patient_id = Conversions.ToString(dr[Module1.PATIENT_ID_COL]);
						decimal spec_charge = Conversions.ToDecimal(dr[Module1.spec_medical_fee_col]);
						decimal spec_discount = Conversions.ToDecimal(dr[Module1.spec_discount_col]);

						sb.Append(team_number + Module1.TAB + department + Module1.TAB + spec_print_id + Module1.TAB + patient_id + Module1.TAB + spec_charge.ToString(Module1.N0_FORMAT) + Module1.TAB + spec_discount.ToString(Module1.N0_FORMAT));
						sb.Append(Module1.lang.CRLF);
					}
				}
			}
			// The footer is always written, even when both tables are null or empty.
			sb.Append(Module1.lang.CRLF);
			sb.Append(Module1.DUPE_MSG3 + Module1.lang.CRLF);
			sb.Append(Module1.DUPE_MSG4 + Module1.lang.CRLF);

			// The clipboard must hold the text before the paste keystroke is sent below.
			System.Windows.Forms.Clipboard.SetText(sb.ToString());
			// Starts the program at EXCEL_PATH without waiting for it to exit, and receives its
			// process ID.
			int ret = Interaction.Shell(Module1.EXCEL_PATH, AppWinStyle.NormalFocus, false, -1);
			// Waits until the new process is ready for input, so the activation and keystroke
			// below reach a window that can take them.
			using (Process excelProcess = Process.GetProcessById(ret))
				excelProcess.WaitForInputIdle();
			Interaction.AppActivate(ret);
			// Sends the CTRL_V keystroke string to the active window to paste the clipboard text.
			System.Windows.Forms.SendKeys.Send(Module1.CTRL_V);

		}
		#endregion

	}
}
