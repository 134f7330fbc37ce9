using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The spreadsheet's controls joined to their handlers (InitializeComponent in FormSpreadsheet.Init.cs sets the fields
	// without the designer's event wrappers): the handlers of the pieces by their names and kinds, and the handlers of
	// the buttons that no piece holds. The pages are day (0), month (1), year (2) and unpaid/deposit (3), as changeTab
	// numbers them.
	public partial class FormSpreadsheet
	{
		private void JoinHandlers()
		{
			btn_home.MouseLeave += buttonEffect;
			btn_home.MouseMove += fixHomeImgSize;
			JoinPageButton(btn_byday, C1DockingTabPage1);
			JoinPageButton(btn_bymonth, C1DockingTabPage2);
			JoinPageButton(btn_byyear, C1DockingTabPage3);
			JoinPageButton(btn_unpaid, C1DockingTabPage9);
			catab_daymonthyear.SelectedIndexChanging += tabMain_SelectedIndexChanging;
			cbbx_attending.SelectedIndexChanged += SheetOption_Changed;
			btn_print.Click += btn_print_Click;
			btn_csv_export.Click += btn_csv_export_Click;
			btn_output_file.Click += btn_output_file_Click;
			btn_disp_opt.Click += btn_disp_opt_Click;

			// 日別
			JoinSheetButton(btn_sales_byday, () => ShowDayPanel(pnl_sales_byday));
			JoinSheetButton(btn_sales_byday_detail, () => ShowDayPanel(pnl_sales_byday_detail));
			JoinSheetButton(btn_sales_byday_bycust, () => ShowDayPanel(pnl_cust_no_byday));
			tbx_date_byday.Enter += prcDateItem_Enter;
			tbx_date_byday.Leave += tbx_unpaid_daterange_Leave;
			btn_date_byday.Click += (s, e) => displayDateButton(tbx_date_byday);
			btn_date_byday_prevday.Click += (s, e) => SetDay(-1);
			btn_date_byday_nextday.Click += (s, e) => SetDay(1);
			btn_date_byday_today.Click += (s, e) => SetDay(0);
			cbx_sales_byday_disp_old_sales.CheckedChanged += SheetOption_Changed;
			tbx_cust_no_byday.Enter += preText_Enter;
			btn_sales_byday_chg_cust_no.Click += btn_sales_byday_chg_cust_no_Click;
			btn_execlude_sales.Click += btn_execlude_sales_Click;

			// 月別
			JoinSheetButton(btn_sales_bymonth_total, () => c1tab_bymonth.SelectedTab = c1tabpage_bymonth1);
			JoinSheetButton(btn_sales_bymonth_bykind, () => c1tab_bymonth.SelectedTab = c1tabpage_bymonth2);
			dbtn_sales_bymonth_bycategory.Click += (o, e) => { c1tab_bymonth.SelectedTab = c1tabpage_bymonth3; SetDefaultMonth(); LoadMonthSales(true); };
			tbx_date_bymonth.Enter += prcTxbYyyyMm_Enter;
			btn_sales_bymonth_prevpage.Click += (o, e) => SetMonth(-1);
			btn_sales_bymonth_nextpage.Click += (o, e) => SetMonth(1);

			// 年別
			JoinSheetButton(btn_sales_byyear_total, () => ShowYearPanel(true));
			JoinSheetButton(btn_sales_byyear_etc, () => ShowYearPanel(false));
			foreach (CheckBox box in new[] { cbx_sales_byyear_bycust_reflect_discount, cbx_byyear_bykind_reflect_discount })
			{
				box.CheckedChanged += SheetOption_Changed;
			}
			foreach (RadioButton order in new[] { rbtn_byyear_bycust_disporder_count, rbtn_byyear_bycust_disporder_amount, rbtn_byyear_bykind_disporder_count, rbtn_byyear_bykind_disporder_amount, rbtn_byyear_byconsult_disporder_consultno, rbtn_byyear_byconsult_disporder_amount })
			{
				order.CheckedChanged += (s, e) => { if (((RadioButton)s).Checked) RefreshSheet(false); };
			}
			JoinGraphOption(rbtn_graphtype_bar, () => graphType = GraphType.Bar);
			JoinGraphOption(rbtn_graphtype_xyplot, () => graphType = GraphType.XYPlot);
			JoinGraphOption(rbtn_graphdatatype_sales_or_wosales, () => dispDataType = DispDataType.SalesAndWosales);
			JoinGraphOption(rbtn_graphdatatype_pay_or_ins, () => dispDataType = DispDataType.PayAndIns);
			JoinGraphOption(rbtn_graphdata_sales_and_wosales, () => dispSalesType = DispSalesType.Both);
			JoinGraphOption(rbtn_graphdata_sales, () => dispSalesType = DispSalesType.Sales);
			JoinGraphOption(rbtn_graphdata_wosales, () => dispSalesType = DispSalesType.WoSales);
			JoinGraphOption(rbtn_graphdata_pay_and_ins, () => dispPayInsType = DispPayInsType.Both);
			JoinGraphOption(rbtn_graphdata_pay, () => dispPayInsType = DispPayInsType.Payment);
			JoinGraphOption(rbtn_graphdata_ins, () => dispPayInsType = DispPayInsType.Ins);
			cbbx_graph_range.SelectedIndexChanged += (s, e) => setupByDispType(cbbx_graph_range.SelectedIndex);

			// 未収金・預り金
			rbtn_unpaid_daterange.CheckedChanged += (s, e) => pnl_unpaid_daterange.Enabled = rbtn_unpaid_daterange.Checked;
			rbtn_unpaid_all.CheckedChanged += (s, e) => pnl_unpaid_daterange.Enabled = rbtn_unpaid_daterange.Checked;
			tbx_unpaid_daterange.Enter += tbx_unpaid_daterange_Enter;
			tbx_unpaid_daterange.Leave += tbx_unpaid_daterange_Leave;
			btn_unpaid_daterange.Click += (s, e) => displayDateButton(tbx_unpaid_daterange);
			btn_unpaid_total.Click += (s, e) => ReadUnpaidDeposit(C1DockingTabPage10, c1fg_unpaid, rbtn_unpaid_daterange, tbx_unpaid_daterange);
			btn_unpaid_registDB.Click += btn_unpaid_registDB_Click;
			rbtn_deposit_daterange.CheckedChanged += (s, e) => pnl_deposit_daterange.Enabled = rbtn_deposit_daterange.Checked;
			rbtn_deposit_all.CheckedChanged += (s, e) => pnl_deposit_daterange.Enabled = rbtn_deposit_daterange.Checked;
			tbx_deposit_daterange.Enter += tbx_deposit_daterange_Enter;
			tbx_deposit_daterange.Leave += tbx_deposit_daterange_Leave;
			btn_deposit_daterange.Click += (s, e) => displayDateButton(tbx_deposit_daterange);
			btn_deposit_total.Click += (s, e) => ReadUnpaidDeposit(C1DockingTabPage11, c1fg_deposit, rbtn_deposit_daterange, tbx_deposit_daterange);
		}

		// A page button shows its page and is marked as the mode chosen.
		private void JoinPageButton(Button button, C1.Win.C1Command.C1DockingTabPage page)
		{
			button.Click += (s, e) => catab_daymonthyear.SelectedTab = page;
			button.GotFocus += ButtonMode_GotFocus;
		}

		// A sheet button of a page shows its part of the page and is marked as the sheet chosen.
		private void JoinSheetButton(Button button, Action show)
		{
			button.Click += (s, e) => show();
			button.GotFocus += btnShosai_GotFocus;
		}

		// A graph option sets what the graph shows; the graph of the chosen range is drawn again.
		private void JoinGraphOption(RadioButton option, Action choose)
		{
			option.CheckedChanged += (s, e) =>
			{
				if (option.Checked)
				{
					choose();
					setupByDispType(cbbx_graph_range.SelectedIndex);
				}
			};
		}

		private void ShowDayPanel(Panel panel)
		{
			pnl_sales_byday.Visible = panel == pnl_sales_byday;
			pnl_sales_byday_detail.Visible = panel == pnl_sales_byday_detail;
			pnl_cust_no_byday.Visible = panel == pnl_cust_no_byday;
		}

		private void ShowYearPanel(bool total)
		{
			pnl_sales_byyear_total.Visible = c1tab_byyear_total.Visible = total;
			pnl_sales_byyear_etc.Visible = c1tab_byyear_etc.Visible = !total;
		}

		// 前日・翌日・今日: the day shown moves and its sheet is read.
		private void SetDay(int days)
		{
			DateTime day = days != 0 && Information.IsDate(tbx_date_byday.Text) ? Conversions.ToDate(tbx_date_byday.Text).AddDays(days) : DateAndTime.Today;
			tbx_date_byday.Text = day.ToString("yyyy/MM/dd");
			RefreshSheet(false);
		}

		// 前月・翌月: the month shown moves and its sheet is read.
		private void SetMonth(int months)
		{
			SetDefaultMonth();
			tbx_date_bymonth.Text = Conversions.ToDate(tbx_date_bymonth.Text + "/01").AddMonths(months).ToString("yyyy/MM");
			RefreshSheet(false);
		}

		// prcTxbYyyyMm_TextChanged, SheetOption_Changed: the sheet of the page shown is read again.
		private void RefreshSheet(bool p0)
		{
			changeTab(catab_daymonthyear.SelectedIndex);
		}

		// changeTab, 日別: the day shown (today when none), then its sales.
		private void SetDefaultDay()
		{
			if (!Information.IsDate(tbx_date_byday.Text))
			{
				tbx_date_byday.Text = DateAndTime.Today.ToString("yyyy/MM/dd");
			}
		}

		private void LoadDaySales()
		{
			loadSalesTable(c1fg_sales_byday.Name, tbx_date_byday.Text, tbx_date_byday.Text);
		}

		// changeTab, 月別: the month shown (this month when none), then its sales.
		private void SetDefaultMonth()
		{
			if (!Information.IsDate(tbx_date_bymonth.Text + "/01"))
			{
				tbx_date_bymonth.Text = DateAndTime.Today.ToString("yyyy/MM");
			}
		}

		private void LoadMonthSales(bool p0)
		{
			DateTime first = Conversions.ToDate(tbx_date_bymonth.Text + "/01");
			loadSalesTable(c1fg_sales_bymonth_total.Name, first.ToString("yyyy/MM/dd"), first.AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd"));
		}

		// changeTab, 年別: the twelve months from the first month shown (this month a year back when none), then
		// their sales.
		private void SetDefaultYearBeginMonth()
		{
			if (!Information.IsDate(tbx_date_byyear_beginmonth.Text + "/01"))
			{
				tbx_date_byyear_beginmonth.Text = DateAndTime.Today.AddMonths(-11).ToString("yyyy/MM");
			}
		}

		private void LoadYearSales()
		{
			DateTime first = Conversions.ToDate(tbx_date_byyear_beginmonth.Text + "/01");
			lbl_date_byyear_endmonth.Text = first.AddMonths(11).ToString("yyyy/MM");
			loadSalesTable(c1fg_sales_byyear_total.Name, first.ToString("yyyy/MM/dd"), first.AddMonths(12).AddDays(-1).ToString("yyyy/MM/dd"));
		}

		// setupByDispType: the graph of one kind is drawn from the year's sales, which are
		// read first (changeTab 2).
		private void DrawSalesAndWosalesGraph(int index)
		{
			changeTab(2);
		}

		private void DrawSalesGraph(int index)
		{
			changeTab(2);
		}

		private void DrawWosalesGraph(int index)
		{
			changeTab(2);
		}

		private void DrawPayAndInsGraph(int index)
		{
			changeTab(2);
		}

		private void DrawPaymentGraph(int index)
		{
			changeTab(2);
		}

		private void DrawInsGraph(int index)
		{
			changeTab(2);
		}

		// FormSpreadsheetAccessors.SetCalendar: when a day is picked in the calendar the sheet is read again.
		private void frm_calendar_FormClosing(object sender, FormClosingEventArgs e)
		{
			RefreshSheet(false);
		}

		// 未収金・預り金の集計: the sales of the range (all when not limited) on the page's sheet.
		private void ReadUnpaidDeposit(C1.Win.C1Command.C1DockingTabPage page, C1FlexGrid grid, RadioButton limited, TextBox until)
		{
			c1tab_unpaid_deposit.SelectedTab = page;
			loadSalesTable(grid.Name, "", limited.Checked ? until.Text : "");
		}

		// The sheet's range of the page shown, for the print and the files.
		private void GetRange(out string begin, out string end)
		{
			switch (catab_daymonthyear.SelectedIndex)
			{
				case 1:
					SetDefaultMonth();
					DateTime month = Conversions.ToDate(tbx_date_bymonth.Text + "/01");
					begin = month.ToString("yyyy/MM/dd");
					end = month.AddMonths(1).AddDays(-1).ToString("yyyy/MM/dd");
					break;
				case 2:
					SetDefaultYearBeginMonth();
					DateTime first = Conversions.ToDate(tbx_date_byyear_beginmonth.Text + "/01");
					begin = first.ToString("yyyy/MM/dd");
					end = first.AddMonths(12).AddDays(-1).ToString("yyyy/MM/dd");
					break;
				case 3:
					begin = "";
					end = c1tab_unpaid_deposit.SelectedIndex == 0 ? tbx_unpaid_daterange.Text : tbx_deposit_daterange.Text;
					break;
				default:
					SetDefaultDay();
					begin = tbx_date_byday.Text;
					end = tbx_date_byday.Text;
					break;
			}
		}

		// 印刷: the print setting of the page shown (day, month, year, unpaid, deposit), then its report.
		private void btn_print_Click(object sender, EventArgs e)
		{
			int mode = catab_daymonthyear.SelectedIndex == 3 ? 3 + c1tab_unpaid_deposit.SelectedIndex : catab_daymonthyear.SelectedIndex;
			string name = catab_daymonthyear.SelectedTab.Text;
			frm_prtsetting = mode == 0 ? new DialogPrintSettingSpreadSheet(mode, name, cbbx_attending.Items) : new DialogPrintSettingSpreadSheet(mode, name);
			DialogResult result = frm_prtsetting.ShowDialog(this);
			if (result != DialogResult.OK && result != DialogResult.Yes)
			{
				return;
			}
			switch (mode)
			{
				case 0:
					PrintDaySales(frm_prtsetting);
					break;
				case 1:
					if (c1tab_bymonth.SelectedIndex == 1) PrintMonthByKind(frm_prtsetting);
					else if (c1tab_bymonth.SelectedIndex == 2) PrintMonthByCategory(frm_prtsetting);
					else PrintMonthTotal(frm_prtsetting);
					break;
				case 2:
					if (!c1tab_byyear_etc.Visible) PrintYearTotal(frm_prtsetting);
					else if (c1tab_byyear_etc.SelectedIndex == 1) PrintYearByKind(frm_prtsetting);
					else if (c1tab_byyear_etc.SelectedIndex == 2) PrintYearByConsult(frm_prtsetting, 2);
					else PrintYearByCustomer(frm_prtsetting);
					break;
				case 3:
					PrintUnpaid(frm_prtsetting);
					break;
				default:
					PrintDeposit(frm_prtsetting);
					break;
			}
		}

		// CSV出力: the sales of the sheet's range, or of a range given in the dialog, go to the file chosen.
		private void btn_csv_export_Click(object sender, EventArgs e)
		{
			string path = ChooseFile(catab_daymonthyear.SelectedTab.Text, ".csv");
			if (path == null)
			{
				return;
			}
			string begin, end;
			GetRange(out begin, out end);
			DialogCsvOutput dialog = catab_daymonthyear.SelectedIndex == 0 ? new DialogCsvOutput(path, tbx_date_byday.Text, tbx_cust_no_byday.Text) : new DialogCsvOutput(path);
			dialog.ShowDialog(this);
			if (!dialog.is_executed)
			{
				return;
			}
			if (dialog.is_assign_range)
			{
				begin = dialog.tbx_begindate.Text;
				end = dialog.tbx_enddate.Text;
			}
			ExportSalesRange(path, begin, end);
		}

		// ファイル出力 (締め): the closing check first; after it the day's sales go to the file chosen, or the
		// unsettled statements are shown.
		private void btn_output_file_Click(object sender, EventArgs e)
		{
			DialogPck7Closing.Result result = new DialogPck7Closing().showDialog();
			if (result == DialogPck7Closing.Result.MoveSpecList)
			{
				global::w.EtcFunction.BeforeModeChange();
				global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SPECLIST;
				HideForm(sender, e);
				return;
			}
			if (result != DialogPck7Closing.Result.Close)
			{
				return;
			}
			string path = ChooseFile(DateAndTime.Today.ToString("yyyyMMdd"), rbtn_fileoutput_xls.Checked ? ".xls" : ".csv");
			if (path != null)
			{
				ExportSalesRange(path, DateAndTime.Today.ToString("yyyy/MM/dd"), DateAndTime.Today.ToString("yyyy/MM/dd"));
			}
		}

		private string ChooseFile(string name, string extension)
		{
			using (SaveFileDialog dialog = new SaveFileDialog())
			{
				dialog.FileName = name + extension;
				dialog.DefaultExt = extension;
				return dialog.ShowDialog(this) == DialogResult.OK ? dialog.FileName : null;
			}
		}

		// 表示設定: the sheet's filter (credit card, insurance, excluded sales), then the sheet again. The card
		// companies come from the clinic's settings.
		private void btn_disp_opt_Click(object sender, EventArgs e)
		{
			DialogSpreadSheetFilter dialog = new DialogSpreadSheetFilter(isDispCreditCardOnly, filterCreditCard, filterInsAnicom, filterInsIpet, filterInsPf, isDispExclude, new List<string>(global::w.ClinicSettings.GetCreditCardList()));
			if (dialog.ShowDialog(this) != DialogResult.OK)
			{
				return;
			}
			isDispCreditCardOnly = dialog.m_is_disp_creditcardonly;
			filterCreditCard = dialog.m_filter_cregitcard;
			filterInsAnicom = dialog.m_filter_ins_anicom;
			filterInsIpet = dialog.m_filter_ins_ipet;
			filterInsPf = dialog.m_filter_ins_pf;
			isDispExclude = dialog.m_is_disp_exclude;
			lbl_exclude_msg.Visible = isDispExclude;
			RefreshSheet(false);
		}

		// 飼主番号: the day's sales of one customer.
		private void btn_sales_byday_chg_cust_no_Click(object sender, EventArgs e)
		{
			Point position = btn_sales_byday_chg_cust_no.PointToScreen(new Point(0, btn_sales_byday_chg_cust_no.Height));
			DialogSpreadSheetCustNo dialog = new DialogSpreadSheetCustNo(position, tbx_cust_no_byday.Text);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				tbx_cust_no_byday.Text = dialog.m_cust_no;
				RefreshSheet(false);
			}
		}

		// 売上除外: the sale of the day's sheet row chosen (karte number, customer, total) is shown for exclusion.
		private void btn_execlude_sales_Click(object sender, EventArgs e)
		{
			C1FlexGrid grid = c1fg_sales_byday;
			if (rbd == null || grid.Row < grid.Rows.Fixed || grid.Row - grid.Rows.Fixed >= rbd.Rows.Count)
			{
				return;
			}
			DataRow row = rbd.Rows[grid.Row - grid.Rows.Fixed];
			DialogExecludeSales dialog = new DialogExecludeSales(Conversions.ToString(row[(string)global::g.kk.aayt()]), Conversions.ToString(row[(string)global::g.kk.aayu()]) + (string)global::g.kk.yly() + Conversions.ToString(row[(string)global::g.kk.aayv()]), Conversions.ToString(row[(string)global::g.kk.aebp()]));
			dialog.ShowDialog(this);
		}
	}
}
